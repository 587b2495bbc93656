Module Mod_Report
    ''' <summary>
    ''' Shared by every sub. Each sub overwrites it just before calling Frm_Show, so its value only
    ''' matters for that one call. A sum or expression column has no declared type, so the grid
    ''' takes its type from the first row's value, and a whole number there rounds every later row:
    ''' such columns use TOTAL or CAST AS REAL, which always give a real number.
    ''' </summary>
    Dim strsql As String
    Public Sub kccx()
        ' The join matches on both flow_id and TItem_name, so a row is kept only when it is the
        ' maximum for its own name. The search runs after the latest row is picked, so it tests
        ' that row's codes, model and unit. With ||, one NULL among them makes the whole string
        ' NULL and drops the item. The 合计 row has no GROUP BY, so it always appears, with NULL
        ' sums when BaseData is empty.
        strsql = "WITH BaseData AS ( SELECT a.TItem_name 商品名称, a.Unit 单位, a.K_Quantity 库存数量, a.K_UnitPrice 库存均价, a.K_Amount 库存金额 
                From da_jxc_daysum a 
                INNER JOIN ( 
                    Select MAX(flow_id) As max_flow_id, TItem_name 
                    FROM da_jxc_daysum 
                    WHERE date(InvoiceDate) <= date(@EndDate)  
                    GROUP BY TItem_name 
                ) b ON a.flow_id = b.max_flow_id AND a.TItem_name = b.TItem_name
                 where a.TItem_name || TaxClassificationCode || SpecificationModel || Unit like '%' || @quer || '%' )
                select * from BaseData
                 UNION ALL  

                SELECT   
                    '合计' AS '商品名称',    
                    NULL AS '单位',   
                    SUM([库存数量]),   
                    NULL AS '库存均价',  
                    SUM([库存金额])
                FROM BaseData "
        ' A new Frm_Report is created on every call, and Frm_Main.TabControl is reached through
        ' Visual Basic's default form instance.
        Frm_Show(New Frm_Report, "库存余额表", Frm_Main.TabControl, strsql)
    End Sub
    ''' <summary>
    ''' Ledger journal of every da_jxc_daysum row between the two dates, with inbound, outbound and
    ''' running stock side by side. It has no total row and no ORDER BY, so rows come back in
    ''' whatever order SQLite returns them.
    ''' </summary>
    Public Sub Jxcls()
        ' date() drops any time part, so both bounds are whole days and inclusive: a row stamped
        ' late on @EndDate is kept. A value that date() cannot parse gives NULL, and the row fails
        ' both tests. The nine searched columns are joined without a separator, so a search can
        ' match across the boundary between two columns. A NULL in any of them removes the row.
        strsql = "SELECT InvoiceDate 日期,[InvoiceCode] 发票代码   ,[InvoiceNumber] 发票号码   ,[DigitalInvoiceNumber] 数电票号码   ,[WldwTaxID] 单位识别号   ,[WldwName]  单位名称       ,[GoodsOrTaxableService] 货物或应税劳务名称   ,[TItem_name] 货物或应税劳务合并名称   ,[Unit] 单位   ,[R_Quantity] 入库数量   ,[R_UnitPrice] 入库单价   ,[R_Amount] 入库金额   ,[R_TaxRate] 入库税率   ,[R_TaxAmount] 入库税额   ,[R_TotalAmount] 入库价税金额   ,[C_Quantity] 出库数量   ,[C_UnitPrice] 出库单价   ,[C_Amount] 出库金额   ,[C_TaxRate] 出库税率   ,[C_TaxAmount] 出库税额   ,[C_TotalAmount] 出库价税金额   ,[K_Quantity] 库存数量   ,[K_UnitPrice] 库存均价   ,[K_Amount] 库存金额   ,[K_TaxRate] 库存税率   ,[K_TaxAmount] 库存税额   ,[K_TotalAmount] 库存价税金额   ,[K_GrossProfit] 不含税毛利额   From [da_jxc_daysum]   WHERE date(InvoiceDate) >= date(@NowDate)        and date(InvoiceDate) <= date(@EndDate)        and InvoiceNumber || DigitalInvoiceNumber || TaxClassificationCode || SpecificationModel || Unit|| WldwTaxID||WldwName|| GoodsOrTaxableService || TItem_name like '%' || @quer || '%' "
        Frm_Show(New Frm_Report, "进销存流水", Frm_Main.TabControl, strsql)
    End Sub


    ''' <summary>
    ''' The item rows and the total both read the same BaseData CTE, so the filters are written once
    ''' and the total's sums cover exactly the rows shown.
    ''' </summary>
    Public Sub qjjqkcwrk()
        ' Built straight from Invoices. Voided invoices are excluded, and so are rows whose
        ' InvoiceStatus is NULL, since <> against NULL is never true. Purchase (进项发票) and sales
        ' (销项发票) lines are split by CASE inside one pass per TItem_name. The unit cost is purchase
        ' amount (a real TOTAL, so no integer division) divided by purchase quantity for the
        ' period, and cost of sales, gross profit and stock value all derive from it.
        ' Example: buy 10 for 50 and sell 4 for 40. Unit cost is
        ' 5, cost 20, profit 20, stock 6 and stock value 30. An item with no purchases in the
        ' period divides by zero, which SQLite turns into NULL. Its average, cost, profit and
        ' stock value are then NULL, and the total's SUMs skip them. The total row has no GROUP BY
        ' and always appears. Its columns must match BaseData position by position, because UNION
        ' ALL takes the names from the first SELECT.
        strsql = "WITH BaseData AS ( SELECT 
                    TItem_name AS 应税货物,
                    TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END) AS 入库数量,
                    TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) / TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END) AS 入库均价,
                    TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) AS 入库金额,
                    TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END) AS 出库数量,
                    TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END)- TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END) AS 库存数量,
                    (TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) / TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END))* TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END) AS 出库成本,
                    TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Amount ELSE 0 END) AS 出库金额,
                    TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Amount ELSE 0 END)-((TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) / TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END))* TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END)) as 出库毛利,
                    (TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) / TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END))*(TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END)- TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END)) as 库存金额
                FROM Invoices
                WHERE date(InvoiceDate) >= date(@NowDate)  
                      And Date(InvoiceDate) <= Date(@EndDate)  
                      And InvoiceStatus<>'已作废'
                      And TItem_name || TaxClassificationCode || SpecificationModel || Unit LIKE '%'|| @quer || '%' 
                GROUP BY TItem_name)
                 SELECT * FROM BaseData  

                UNION ALL  

                SELECT   
                    '合计' AS '应税货物',  
                    SUM([入库数量]),   
                    NULL AS '入库均价',   
                    SUM([入库金额]),   
                    SUM([出库数量]),   
                    SUM([库存数量]),   
                    SUM([出库成本]),   
                    SUM([出库金额]),   
                    SUM([出库毛利]),   
                    SUM([库存金额])  
                FROM BaseData"
        ' Unlike every other sub in this module, this one opens Frm_jxccxwrk instead of
        ' Frm_Report.
        Frm_Show(New Frm_jxccxwrk, "未入库库存余额表", Frm_Main.TabControl, strsql)
    End Sub
    ''' <summary>
    ''' Same calculation as qjjqkcwrk, but grouped and searched by GoodsOrTaxableService, the name
    ''' written on each invoice line, instead of TItem_name. Two lines with different invoice names
    ''' but one TItem_name therefore appear as two rows here and as one row there. An item sold but
    ''' not bought in the period still divides by zero and shows NULL average, cost, profit and
    ''' stock value.
    ''' </summary>
    Public Sub qjjqkcwrkys()
        ' The total row names its first column 应税货物, but UNION ALL keeps the first SELECT's names,
        ' so the grid still heads it 应税货物名称. In the second SELECT only column position counts.
        strsql = "WITH BaseData AS (SELECT 
                    GoodsOrTaxableService AS 应税货物名称,
                    TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END) AS 入库数量,
                    TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) / TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END) AS 入库均价,
                    TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) AS 入库金额,
                    TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END) AS 出库数量,
                    TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END)- TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END) AS 库存数量,
                    (TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) / TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END))* TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END) AS 出库成本,
                    TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Amount ELSE 0 END) AS 出库金额,
                    TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Amount ELSE 0 END)-((TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) / TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END))* TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END)) as 出库毛利,
                    (TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Amount ELSE 0 END) / TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END))*(TOTAL(CASE WHEN JXCodeName = '进项发票' THEN Quantity ELSE 0 END)- TOTAL(CASE WHEN JXCodeName = '销项发票' THEN Quantity ELSE 0 END)) as 库存金额
                FROM Invoices
                WHERE date(InvoiceDate) >= date(@NowDate)  
                      And Date(InvoiceDate) <= Date(@EndDate)  
                      And InvoiceStatus<>'已作废'
                      And GoodsOrTaxableService || TaxClassificationCode || SpecificationModel || Unit LIKE '%'|| @quer || '%' 
                GROUP BY GoodsOrTaxableService )
           SELECT * FROM BaseData  

                UNION ALL  

                SELECT   
                    '合计' AS '应税货物',   
                    SUM([入库数量]),   
                    NULL AS '入库均价',   
                    SUM([入库金额]),   
                    SUM([出库数量]),   
                    SUM([库存数量]),   
                    SUM([出库成本]),   
                    SUM([出库金额]),   
                    SUM([出库毛利]),   
                    SUM([库存金额])  
                FROM BaseData"
        ' Voided lines and lines with a NULL InvoiceStatus are left out here too, through the same
        ' <> test as in qjjqkcwrk.
        Frm_Show(New Frm_Report, "原始未入库库存余额表", Frm_Main.TabControl, strsql)
    End Sub

    ''' <summary>
    ''' In BaseData2, an item whose r_quantity values are all NULL gets a NULL SUM. NULL = 0 is not
    ''' true, so the CASE takes the ELSE branch, division by NULL gives NULL, and the outer COALESCE
    ''' turns it into 0. Each CTE applies the search on its own rows, so the three sets are filtered
    ''' separately. The opening average is read straight from K_UnitPrice, not recomputed.
    ''' </summary>
    Public Sub qjjqkc()
        ' Weighted balance over a period. The opening figures come from the highest-flow_id row
        ' strictly before @NowDate. Movements are summed between the dates. The closing figures
        ' come from the highest-flow_id row up to @EndDate. The inward average returns 0 when the
        ' period quantity is 0, so it never divides by zero; TOTAL makes it a real division. The
        ' FULL OUTER JOINs keep an item present in any of the three sets. BaseData3 joins on
        ' COALESCE(b1, b2) so that items
        ' missing from BaseData1 still match. The closing average is recomputed as amount over
        ' quantity (CAST AS REAL, so 160 over 15 gives 10.67) rather than read from K_UnitPrice:
        ' quantity 8 with amount 40 gives 5, and
        ' quantity 0 gives 0. The total repeats the same joins and sums the COALESCEd values, so a
        ' missing side counts as 0. Column names r_quantity and R_Quantity are the same to SQLite,
        ' which ignores identifier case.
        strsql = "WITH BaseData1 AS (  
                SELECT   
                    a.TItem_name AS '应税货物',   
                    a.K_Quantity AS '期初库存数量',   
                    a.K_UnitPrice AS '期初库存均价',   
                    a.K_Amount AS '期初库存金额'  
                FROM   
                    da_jxc_daysum a   
                INNER JOIN (  
                    SELECT   
                        MAX(flow_id) AS max_flow_id,   
                        TItem_name   
                    FROM   
                        da_jxc_daysum   
                    WHERE   
                        date(InvoiceDate) < date(@NowDate)  
                    GROUP BY   
                        TItem_name   
                ) b ON a.flow_id = b.max_flow_id AND a.TItem_name = b.TItem_name  
                WHERE   
                    a.TItem_name || TaxClassificationCode || SpecificationModel || Unit LIKE '%' || @quer || '%'  
            ),  
            BaseData2 AS (  
                SELECT   
                    TItem_name AS '应税货物',   
                    SUM(r_quantity) AS '本期入库数量',   
                    CASE   
                        WHEN SUM(r_quantity) = 0 THEN 0   
                        ELSE TOTAL(r_amount) / SUM(r_quantity)   
                    END AS '入库单位均价',   
                    SUM(r_amount) AS '本期入库金额',  
                    SUM(c_quantity) AS '本期出库数量',   
                    SUM(c_amount) AS '本期出库金额'   
                FROM   
                    da_jxc_daysum   
                WHERE   
                    date(InvoiceDate) >= date(@NowDate)  
                    AND date(InvoiceDate) <= date(@EndDate)  
                    AND TItem_name || TaxClassificationCode || SpecificationModel || Unit LIKE '%' || @quer || '%'  
                GROUP BY   
                    TItem_name  
            ),  
            BaseData3 AS (  
                SELECT   
                    a.TItem_name AS '应税货物',   
                    a.K_Quantity AS '期末库存数量',   
                    a.K_UnitPrice AS '期末库存均价',   
                    a.K_Amount AS '期末库存金额'  
                FROM   
                    da_jxc_daysum a   
                INNER JOIN (  
                    SELECT   
                        MAX(flow_id) AS max_flow_id,   
                        TItem_name   
                    FROM   
                        da_jxc_daysum   
                    WHERE   
                        date(InvoiceDate) <= date(@EndDate)  
                    GROUP BY   
                        TItem_name   
                ) b ON a.flow_id = b.max_flow_id AND a.TItem_name = b.TItem_name  
                WHERE   
                    a.TItem_name || TaxClassificationCode || SpecificationModel || Unit LIKE '%' || @quer || '%'  
            )  

            -- 联合查询  
            SELECT   
                COALESCE(b1.应税货物, b2.应税货物, b3.应税货物) AS '应税货物',  
                CAST(COALESCE(b1.期初库存数量, 0) AS REAL) AS '期初库存数量',  
                CAST(COALESCE(b1.期初库存均价, 0) AS REAL) AS '期初库存均价',  
                CAST(COALESCE(b1.期初库存金额, 0) AS REAL) AS '期初库存金额',  
                CAST(COALESCE(b2.本期入库数量, 0) AS REAL) AS '本期入库数量',  
                CAST(COALESCE(b2.入库单位均价, 0) AS REAL) AS '入库单位均价',  
                CAST(COALESCE(b2.本期入库金额, 0) AS REAL) AS '本期入库金额',  
                CAST(COALESCE(b2.本期出库数量, 0) AS REAL) AS '本期出库数量',  
                CAST(COALESCE(b2.本期出库金额, 0) AS REAL) AS '本期出库金额',  
                CAST(COALESCE(b3.期末库存数量, 0) AS REAL) AS '期末库存数量',  
                CASE   
                    WHEN COALESCE(b3.期末库存数量, 0) = 0 THEN 0.0   
                    ELSE CAST(COALESCE(b3.期末库存金额, 0) AS REAL) / COALESCE(b3.期末库存数量, 1)   
                END AS '期末库存均价',  
                CAST(COALESCE(b3.期末库存金额, 0) AS REAL) AS '期末库存金额'  
            FROM   
                BaseData1 b1  
            FULL OUTER JOIN   
                BaseData2 b2 ON b1.应税货物 = b2.应税货物  
            FULL OUTER JOIN   
                BaseData3 b3 ON COALESCE(b1.应税货物, b2.应税货物) = b3.应税货物   

            UNION ALL  

            -- 汇总行  
            SELECT   
                '合计' AS '应税货物',   
                SUM(COALESCE(b1.期初库存数量, 0)) AS '期初库存数量',   
                NULL AS '期初库存均价',   
                SUM(COALESCE(b1.期初库存金额, 0)) AS '期初库存金额',   
                SUM(COALESCE(b2.本期入库数量, 0)) AS '本期入库数量',   
                NULL AS '入库单位均价',   
                SUM(COALESCE(b2.本期入库金额, 0)) AS '本期入库金额',   
                SUM(COALESCE(b2.本期出库数量, 0)) AS '本期出库数量',   
                SUM(COALESCE(b2.本期出库金额, 0)) AS '本期出库金额',   
                SUM(COALESCE(b3.期末库存数量, 0)) AS '期末库存数量',   
                NULL AS '期末库存均价',  
                SUM(COALESCE(b3.期末库存金额, 0)) AS '期末库存金额'   
            FROM   
                BaseData1 b1  
            FULL OUTER JOIN   
                BaseData2 b2 ON b1.应税货物 = b2.应税货物  
            FULL OUTER JOIN   
                BaseData3 b3 ON COALESCE(b1.应税货物, b2.应税货物) = b3.应税货物"
        ' The total row's SELECT has no GROUP BY, so it appears even when no item matches.
        ' COALESCE sits inside SUM, and SUM over no rows is NULL, so an empty join gives NULL
        ' totals rather than 0.
        Frm_Show(New Frm_Report, "库存加权余额表", Frm_Main.TabControl, strsql)
    End Sub

    ''' <summary>
    ''' Purchase detail from raw invoice lines: input invoices (进项发票) in the period that are not
    ''' voided, with the seller as the counterparty. Lines whose InvoiceStatus is NULL fail the
    ''' &lt;&gt; test and are excluded. The total row repeats the whole WHERE clause, so it sums
    ''' exactly the listed lines.
    ''' </summary>
    Public Sub cgmxb()
        ' The WHERE already fixes JXCodeName, so GROUP BY JXCodeName on the total row gives one
        ' group when lines match. When none match there is no group and no 合计 row. Example: three
        ' matching lines with quantities 2, 3 and 5 give a 合计 quantity of 10. The label sits in
        ' the 货物或应税劳务合并名称 column.
        strsql = "SELECT InvoiceDate 日期  
             ,[InvoiceCode] 发票代码 
             ,[InvoiceNumber] 发票号码 
             ,[DigitalInvoiceNumber] 数电票号码 
             ,[SellerTaxID] 单位识别号 
             ,[SellerName]  单位名称      
             ,[GoodsOrTaxableService] 货物或应税劳务名称 
             ,[TItem_name] 货物或应税劳务合并名称 
             ,[Unit] 单位 
             ,[Quantity] 入库数量 
             ,[UnitPrice] 入库单价 
             ,[Amount] 入库金额 
             ,[TaxRate] 入库税率 
             ,[TaxAmount] 入库税额 
             ,[TotalAmount] 入库价税金额 
             From [Invoices] 
              where JXCodeName='进项发票'
              And InvoiceStatus<>'已作废'
              And  date(InvoiceDate) >= date(@NowDate) 
              and date(InvoiceDate) <= date(@EndDate) 
              And InvoiceCode || InvoiceCode || InvoiceNumber || SellerTaxID || SellerName || TItem_name || GoodsOrTaxableService || Unit  like '%' || @quer || '%' 

            UNION ALL

            SELECT NULL AS 日期,
                   NULL AS 发票代码,
                   NULL AS 发票号码,
                   NULL AS 数电票号码,
                   NULL AS 单位识别号,
                   NULL AS 单位名称,
                   NULL AS 货物或应税劳务名称,
                   '合计' AS 货物或应税劳务合并名称,
                   NULL AS 单位,
                   SUM([Quantity]) AS 入库数量,
                   NULL AS 入库单价,
                   SUM([Amount]) AS 入库金额,
                   NULL AS 入库税率,
                   SUM([TaxAmount]) AS 入库税额,
                   SUM([TotalAmount]) AS 入库价税金额 
            FROM [Invoices] 
            WHERE JXCodeName = '进项发票'
              And InvoiceStatus<>'已作废'
              And  date(InvoiceDate) >= date(@NowDate) 
              and date(InvoiceDate) <= date(@EndDate) 
              And InvoiceCode || InvoiceCode || InvoiceNumber || SellerTaxID || SellerName || TItem_name || GoodsOrTaxableService || Unit  like '%' || @quer || '%'
            GROUP BY JXCodeName "
        Frm_Show(New Frm_Report, "采购明细表", Frm_Main.TabControl, strsql)
    End Sub
    ''' <summary>
    ''' Purchase detail from the da_jxc_daysum ledger, using its R_ inbound columns, with WldwTaxID
    ''' and WldwName as the counterparty. Unlike cgmxb, it applies no InvoiceStatus test. JXCodeName
    ''' is part of the searched text while the WHERE fixes it to 进项发票, so searching for text it
    ''' contains matches every row that has no NULL among the joined columns.
    ''' </summary>
    Public Sub cgmxbrk()
        strsql = "SELECT InvoiceDate 日期  ,[InvoiceCode] 发票代码 ,[InvoiceNumber] 发票号码 ,[DigitalInvoiceNumber] 数电票号码 ,[WldwTaxID] 单位识别号 ,[WldwName]  单位名称     ,[GoodsOrTaxableService] 货物或应税劳务名称 ,[TItem_name] 货物或应税劳务合并名称 ,[Unit] 单位 ,[R_Quantity] 入库数量 ,[R_UnitPrice] 入库单价 ,[R_Amount] 入库金额 ,[R_TaxRate] 入库税率 ,[R_TaxAmount] 入库税额 ,[R_TotalAmount] 入库价税金额 From [da_jxc_daysum]  where JXCodeName='进项发票' and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and InvoiceCode ||InvoiceNumber||DigitalInvoiceNumber|| WldwTaxID||WldwName||TItem_name || JXCodeName||Unit like '%' || @quer || '%' UNION ALL SELECT null as 日期  ,null as 发票代码 ,null as 发票号码 ,null as 数电票号码 ,null as 单位识别号 ,'合计'  单位名称     ,null as 货物或应税劳务名称 ,null as 货物或应税劳务合并名称 ,null as 单位 ,sum([R_Quantity]) 入库数量 ,null as 入库单价 ,sum([R_Amount]) 入库金额 ,null as 入库税率 ,sum([R_TaxAmount]) 入库税额 ,sum([R_TotalAmount]) 入库价税金额 From [da_jxc_daysum]  where JXCodeName='进项发票' and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and InvoiceCode ||InvoiceNumber||DigitalInvoiceNumber|| WldwTaxID||WldwName||TItem_name || JXCodeName||Unit like '%' || @quer || '%'  group by JXCodeName "
        ' Shares its title with cgmxb, so the title alone does not show which table filled the
        ' grid.
        Frm_Show(New Frm_Report, "采购明细表", Frm_Main.TabControl, strsql)
    End Sub

    ''' <summary>
    ''' Purchase totals per TItem_name from non-voided input invoices. TOTAL gives a real number,
    ''' and 0.0 for a group whose values are all NULL. Example: two lines for one item with
    ''' quantities 3 and 4 become one row showing 7.0.
    ''' </summary>
    Public Sub spcghzb()
        ' The search covers TItem_name || SellerName, so typing a seller's name keeps only that
        ' seller's lines, and each item row then sums just those lines. Because of GROUP BY
        ' JXCodeName, the total row appears only when at least one line matches.
        strsql = "SELECT TItem_name 货物或应税劳务合并名称  
                 ,total(Quantity) 入库数量  
                 ,total(Amount)  入库金额  
                 ,total(TaxAmount)  入库税额  
                 ,total(TotalAmount)  入库价税金额       
                 From [Invoices]  
                 Where JXCodeName ='进项发票'  
                 And InvoiceStatus<>'已作废'
                 And  date(InvoiceDate) >= date(@NowDate)  
                 and date(InvoiceDate) <= date(@EndDate)  
                 And TItem_name || SellerName Like '%' || @quer || '%'  
                 group by TItem_name
                UNION ALL
                 select '合计' 货物或应税劳务合并名称
                 ,sum(Quantity) 入库数量  
                 ,sum(Amount)  入库金额  
                 ,sum(TaxAmount)  入库税额  
                 ,sum(TotalAmount)  入库价税金额  
                 From [Invoices]
                 Where JXCodeName ='进项发票' 
                     And InvoiceStatus<>'已作废'
                     And Date(InvoiceDate) >= Date(@NowDate)
                     And date(InvoiceDate) <= date(@EndDate)  
                     And TItem_name || SellerName Like '%' || @quer || '%' 
                 group by JXCodeName "
        ' The item rows and the 合计 row use the same WHERE clause, so the total equals the sum of
        ' the item rows above it.
        Frm_Show(New Frm_Report, "采购汇总表（商品）", Frm_Main.TabControl, strsql)
    End Sub

    ''' <summary>
    ''' Ledger version of the per-item purchase summary. It sums the R_ columns of da_jxc_daysum and
    ''' searches TItem_name alone, so a seller's name does not narrow it as it does in spcghzb.
    ''' </summary>
    Public Sub spcghzbrk()
        ' A row with a NULL TItem_name makes the LIKE test NULL and is excluded, so no NULL-named
        ' group appears.
        strsql = "SELECT TItem_name 货物或应税劳务合并名称  ,total(R_Quantity) 入库数量  ,total(R_Amount)  入库金额  ,total(R_TaxAmount)  入库税额  ,total(R_TotalAmount)  入库价税金额       FROM [da_jxc_daysum]  where JXCodeName='进项发票'  and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and TItem_name like '%' || @quer || '%'  group by TItem_name UNION ALL SELECT '合计' 货物或应税劳务合并名称  ,sum(R_Quantity) 入库数量  ,sum(R_Amount)  入库金额  ,sum(R_TaxAmount)  入库税额  ,sum(R_TotalAmount)  入库价税金额       FROM [da_jxc_daysum]  where JXCodeName='进项发票'  and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and TItem_name like '%' || @quer || '%'  group by JXCodeName"
        Frm_Show(New Frm_Report, "采购汇总表（商品）", Frm_Main.TabControl, strsql)
    End Sub
    ''' <summary>
    ''' Purchase totals per seller from non-voided input invoices. The search covers TItem_name ||
    ''' SellerName, so searching an item name lists the sellers who supplied it, each summed over
    ''' the matching lines only. Example: a seller with 5 units of the searched item and 20 units of
    ''' other items shows 5.
    ''' </summary>
    Public Sub dwcghzb()
        ' The seller rows use TOTAL and the 合计 row uses SUM over the same WHERE. Sellers at 7.0
        ' and 3.0 therefore give a total of 10.
        strsql = "SELECT SellerName 往来单位名称 
                 ,total(Quantity) 入库数量  
                 ,total(Amount)  入库金额  
                  ,total(TaxAmount)  入库税额  
                 ,total(TotalAmount)  入库价税金额   
                 From [Invoices]
                 Where JXCodeName ='进项发票' 
                 And InvoiceStatus<>'已作废'
                 And Date(InvoiceDate) >= Date(@NowDate)
                 And date(InvoiceDate) <= date(@EndDate)  
                 And TItem_name || SellerName Like '%' || @quer || '%' 
                 group by SellerName
                 UNION ALL
                 select '合计' 往来单位名称
                 ,sum(Quantity) 入库数量  
                 ,sum(Amount)  入库金额  
                 ,sum(TaxAmount)  入库税额  
                 ,sum(TotalAmount)  入库价税金额  
                 From [Invoices]
                 Where JXCodeName ='进项发票' 
                     And InvoiceStatus<>'已作废'
                     And Date(InvoiceDate) >= Date(@NowDate)
                     And date(InvoiceDate) <= date(@EndDate)  
                     And TItem_name || SellerName Like '%' || @quer || '%' 
                 group by JXCodeName "
        Frm_Show(New Frm_Report, "采购汇总表（单位）", Frm_Main.TabControl, strsql)
    End Sub
    ''' <summary>
    ''' Ledger version grouped by WldwName. The search reads TItem_name alone, so a counterparty
    ''' name typed as the search finds no rows unless it also occurs inside an item name.
    ''' </summary>
    Public Sub dwcghzbrk()
        strsql = "Select WldwName 往来单位名称  ,total(R_Quantity) 入库数量  ,total(R_Amount)  入库金额   ,total(R_TaxAmount)  入库税额  ,total(R_TotalAmount)  入库价税金额       FROM [da_jxc_daysum]  where JXCodeName='进项发票' and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and TItem_name like '%' || @quer || '%'  group by WldwName UNION ALL Select '合计' as  往来单位名称  ,sum(R_Quantity) 入库数量  ,sum(R_Amount)  入库金额   ,sum(R_TaxAmount)  入库税额  ,sum(R_TotalAmount)  入库价税金额       FROM [da_jxc_daysum]  where JXCodeName='进项发票' and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and TItem_name like '%' || @quer || '%'  group by JXCodeName "
        Frm_Show(New Frm_Report, "采购汇总表（单位）", Frm_Main.TabControl, strsql)
    End Sub

    ''' <summary>
    ''' Sales detail from raw invoice lines: output invoices (销项发票) in the period that are not
    ''' voided, with the buyer as the counterparty. InvoiceDate is part of the searched text, so
    ''' typing part of a date also filters the lines.
    ''' </summary>
    Public Sub xsmxb()
        ' Unlike the other detail reports, this total row has no GROUP BY. A 合计 row with NULL sums
        ' therefore appears even when no line matches.
        strsql = "SELECT InvoiceDate 日期   
                 ,[InvoiceCode] 发票代码  
                 ,[InvoiceNumber] 发票号码  
                 ,[DigitalInvoiceNumber] 数电票号码  
                 ,[BuyerTaxID] 单位识别号  
                 ,[BuyerName]  单位名称      
                 ,[GoodsOrTaxableService] 货物或应税劳务名称  
                 ,[TItem_name] 货物或应税劳务合并名称 
                 ,[Unit] 单位  
                 ,[Quantity] 出库数量  
                 ,[UnitPrice] 出库单价  
                 ,[Amount] 出库金额  
                 ,[TaxRate] 出库税率  
                 ,[TaxAmount] 出库税额  
                 ,[TotalAmount] 出库价税金额  
                 From [Invoices]
                  Where JXCodeName ='销项发票' 
                  And InvoiceStatus<>'已作废'
                  And Date(InvoiceDate) >= Date(@NowDate)
                  And date(InvoiceDate) <= date(@EndDate)  
                  And InvoiceDate||InvoiceCode||InvoiceNumber||DigitalInvoiceNumber|| BuyerTaxID||BuyerName||TItem_name||Unit like '%' || @quer || '%' 
                   UNION ALL
                  select null as 日期
                        ,null as 发票代码
                        ,null as 发票号码
                        ,null as 数电票号码
                        ,null as 单位识别号
                        ,'合计' as 单位名称
                        ,null as 货物或应税劳务名称
                        ,null as 货物或应税劳务合并名称
                        ,null as 单位
                        ,sum(Quantity) 出库数量  
                        ,null as 出库单价  
                        ,sum(Amount) 出库金额  
                        ,null as  出库税率  
                        ,sum(TaxAmount) 出库税额  
                        ,sum(TotalAmount) 出库价税金额  
                From [Invoices]
                  Where JXCodeName ='销项发票' 
                  And InvoiceStatus<>'已作废'
                  And Date(InvoiceDate) >= Date(@NowDate)
                  And date(InvoiceDate) <= date(@EndDate)  
                  And InvoiceDate||InvoiceCode||InvoiceNumber||DigitalInvoiceNumber|| BuyerTaxID||BuyerName||TItem_name||Unit like '%' || @quer || '%' "
        Frm_Show(New Frm_Report, "销售明细表", Frm_Main.TabControl, strsql)
    End Sub
    ''' <summary>
    ''' Sales detail from the ledger, using the C_ outbound columns plus K_GrossProfit, the profit
    ''' stored on each ledger row, which the total row also sums. No InvoiceStatus test is applied
    ''' here.
    ''' </summary>
    Public Sub xsmxbrk()
        ' The total row keeps GROUP BY JXCodeName, so it disappears when no line matches, unlike
        ' the total in xsmxb.
        strsql = "SELECT InvoiceDate 日期   
                 ,[InvoiceCode] 发票代码  
                 ,[InvoiceNumber] 发票号码  
                 ,[DigitalInvoiceNumber] 数电票号码  
                 ,[WldwTaxID] 单位识别号  
                 ,[WldwName]  单位名称      
                 ,[GoodsOrTaxableService] 货物或应税劳务名称  
                 ,[TItem_name] 货物或应税劳务合并名称 
                 ,[Unit] 单位  
                 ,[C_Quantity] 出库数量  
                 ,[C_UnitPrice] 出库单价  
                 ,[C_Amount] 出库金额  
                 ,[C_TaxRate] 出库税率  
                 ,[C_TaxAmount] 出库税额  
                 ,[C_TotalAmount] 出库价税金额  
                 ,[K_GrossProfit] 不含税销售毛利额  
                 From [da_jxc_daysum]
                  Where JXCodeName ='销项发票' 
                  And Date(InvoiceDate) >= Date(@NowDate)
                  And date(InvoiceDate) <= date(@EndDate)  
                  And InvoiceDate||InvoiceCode||InvoiceNumber||DigitalInvoiceNumber || TaxClassificationCode || SpecificationModel || Unit ||WldwTaxID||WldwName||TItem_name||Unit like '%' || @quer || '%' 
                 UNION ALL
                 Select null as  日期   
                 , null as 发票代码  
                 , null as 发票号码  
                 , null as 数电票号码  
                 , null as 单位识别号  
                 ,'合计'  单位名称      
                 , null as 货物或应税劳务名称  
                 , null as 货物或应税劳务合并名称 
                 , null as 单位  
                 ,sum(C_Quantity) 出库数量  
                 , null as 出库单价  
                 ,sum(C_Amount) 出库金额  
                 , null as 出库税率  
                 ,sum(C_TaxAmount) 出库税额  
                 ,sum(C_TotalAmount) 出库价税金额  
                 ,sum(K_GrossProfit) 不含税销售毛利额  
                 From [da_jxc_daysum]
                  Where JXCodeName ='销项发票' 
                  And Date(InvoiceDate) >= Date(@NowDate)
                  And date(InvoiceDate) <= date(@EndDate)  
                  And InvoiceDate||InvoiceCode||InvoiceNumber||DigitalInvoiceNumber || TaxClassificationCode || SpecificationModel || Unit ||WldwTaxID||WldwName||TItem_name||Unit like '%' || @quer || '%'  
                  group by JXCodeName"
        Frm_Show(New Frm_Report, "销售明细表", Frm_Main.TabControl, strsql)
    End Sub

    ''' <summary>
    ''' Sales totals per TItem_name from non-voided output invoices. The search reads the item name,
    ''' tax classification code, model and unit, but not the buyer.
    ''' </summary>
    Public Sub spxshzb()
        ' Example: sale lines of 2 and 6 units for one item become one row of 8.0. The 合计 row sums
        ' the matching Invoices lines again rather than the item rows, and reaches the same
        ' figure.
        strsql = "SELECT TItem_name 货物或应税劳务合并名称 
        ,total(Quantity) 出库数量
        ,total(Amount)  出库金额
         ,total(TaxAmount)  出库税额 
        ,total(TotalAmount)  出库价税金额      
        FROM [Invoices] 
         where JXCodeName ='销项发票' 
         And InvoiceStatus<>'已作废'
         And Date(InvoiceDate) >= Date(@NowDate)
         and date(InvoiceDate) <= date(@EndDate) 
         And TItem_name || TaxClassificationCode || SpecificationModel || Unit Like '%' || @quer || '%' 
         group by TItem_name
          UNION ALL
        SELECT '合计' 货物或应税劳务合并名称 
        ,sum(Quantity) 出库数量
        ,sum(Amount)  出库金额
         ,sum(TaxAmount)  出库税额 
        ,sum(TotalAmount)  出库价税金额      
        FROM [Invoices] 
         where JXCodeName ='销项发票' 
         And InvoiceStatus<>'已作废'
         And Date(InvoiceDate) >= Date(@NowDate)
         and date(InvoiceDate) <= date(@EndDate) 
         And TItem_name || TaxClassificationCode || SpecificationModel || Unit  Like '%' || @quer || '%' 
         group by JXCodeName "
        Frm_Show(New Frm_Report, "销售汇总表（商品）", Frm_Main.TabControl, strsql)
    End Sub

    ''' <summary>
    ''' Ledger version of the per-item sales summary, with an added column of summed K_GrossProfit.
    ''' The search reads TItem_name alone.
    ''' </summary>
    Public Sub spxshzbrk()
        ' Profits are summed per item: an item with gross profits of 12.5 and 7.5 on two sale
        ' lines shows 20.0.
        strsql = "SELECT TItem_name 货物或应税劳务合并名称  ,total(C_Quantity) 出库数量  ,total(C_Amount)  出库金额   ,total(C_TaxAmount)  出库税额  ,total(C_TotalAmount)  出库价税金额      ,total(K_GrossProfit) 不含税销售毛利额  FROM [da_jxc_daysum]  where JXCodeName='销项发票'  and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and TItem_name like '%' || @quer || '%'  group by TItem_name UNION ALL SELECT '合计' as 货物或应税劳务合并名称  ,sum(C_Quantity) 出库数量  ,sum(C_Amount)  出库金额  ,sum(C_TaxAmount)  出库税额  ,sum(C_TotalAmount)  出库价税金额  ,sum(K_GrossProfit) 不含税销售毛利额  FROM [da_jxc_daysum]  where JXCodeName='销项发票'  and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and TItem_name like '%' ||  @quer || '%'  group by JXCodeName"
        Frm_Show(New Frm_Report, "销售汇总表（商品）", Frm_Main.TabControl, strsql)
    End Sub

    ''' <summary>
    ''' Sales totals per buyer from non-voided output invoices. Searching an item name lists that
    ''' item's buyers, each summed over the matching lines only. Its total row is labelled 汇总 rather
    ''' than 合计, the label every other sub here uses.
    ''' </summary>
    Public Sub dwxshzb()
        ' A line with a NULL BuyerName makes the search string NULL and is excluded, so no NULL
        ' buyer group appears.
        strsql = "SELECT BuyerName 往来单位名称  
                ,total(Quantity) 出库数量  
                ,total(Amount)  出库金额  
                 ,total(TaxAmount)  出库税额  
                ,total(TotalAmount)  出库价税金额       
                From [Invoices]  
                 Where JXCodeName ='销项发票' 
                 And InvoiceStatus<>'已作废'
                 And Date(InvoiceDate) >= Date(@NowDate)  
                 and date(InvoiceDate) <= date(@EndDate)  
                 And TItem_name || BuyerName like '%' || @quer || '%'  
                group by BuyerName
                UNION ALL
                SELECT '汇总' 往来单位名称  
                ,sum(Quantity) 出库数量  
                ,sum(Amount)  出库金额  
                 ,sum(TaxAmount)  出库税额  
                ,sum(TotalAmount)  出库价税金额       
                From [Invoices]  
                 Where JXCodeName ='销项发票' 
                 And InvoiceStatus<>'已作废'
                 And Date(InvoiceDate) >= Date(@NowDate)  
                 and date(InvoiceDate) <= date(@EndDate)  
                 And TItem_name || BuyerName like '%' || @quer || '%'  
                group by JXCodeName

"
        Frm_Show(New Frm_Report, "销售汇总表（单位）", Frm_Main.TabControl, strsql)
    End Sub
    ''' <summary>
    ''' Ledger version grouped by WldwName, with summed gross profit. As in dwcghzbrk, the search
    ''' reads TItem_name alone.
    ''' </summary>
    Public Sub dwxshzbrk()
        ' For a counterparty whose values are all NULL, TOTAL gives 0.0 in its own row. The total
        ' row's SUM over the same rows gives NULL in that case.
        strsql = "Select WldwName 往来单位名称  ,total(C_Quantity) 出库数量  ,total(C_Amount)  出库金额   ,total(C_TaxAmount)  出库税额  ,total(C_TotalAmount)  出库价税金额      ,total(K_GrossProfit) 不含税销售毛利额  FROM [da_jxc_daysum]  where JXCodeName='销项发票' and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and TItem_name like '%' || @quer || '%'  group by WldwName  UNION ALL Select '合计' as  往来单位名称  ,sum(C_Quantity) 出库数量  ,sum(C_Amount)  出库金额   ,sum(C_TaxAmount)  出库税额  ,sum(C_TotalAmount)  出库价税金额      ,sum(K_GrossProfit) 不含税销售毛利额  FROM [da_jxc_daysum]  where JXCodeName='销项发票' and  date(InvoiceDate) >= date(@NowDate)  and date(InvoiceDate) <= date(@EndDate)  and TItem_name like '%' || @quer || '%'  group by JXCodeName"
        Frm_Show(New Frm_Report, "销售汇总表（单位）", Frm_Main.TabControl, strsql)
    End Sub


End Module
