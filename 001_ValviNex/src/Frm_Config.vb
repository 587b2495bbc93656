' Registers a new account set and builds a separate SQLite database file for it. On save, the code
' and name are checked, and a row pointing at data\<name> under the startup folder is committed to
' the Accountset table through DbHelper. CreatACCount then repoints DbHelper at that file, creates
' the item, daily purchase-sales-stock, counterpart, invoice and operator tables, and adds one
' admin operator. On load, the form proposes the next code from the highest code already stored.
' Each block opens and closes DbHelper's connection itself.
Imports System.Data.SQLite
Public Class Frm_Config

    Private Sub Btn_save_Click(sender As Object, e As EventArgs) Handles Btn_save.Click


        ' Trimming first means a code or name made only of spaces counts as empty. Or evaluates
        ' both sides, which does no harm here because neither side has side effects.
        If Tbox_acccode.Text.Trim.Length < 1 Or Tbox_accname.Text.Trim.Length < 1 Then
            MessageBox.Show("编码或名称不能为空！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The trimmed name is used as the file name exactly as typed, with no extension.
        ' CreatACCount rebuilds the same path from the textbox, so the two expressions must stay
        ' identical, or the stored path and the created file will differ.
        Dim dbfilepath As String = Application.StartupPath + "\data\" + Tbox_accname.Text.Trim
        '根据name检查是否存在 
        ' 检查文件是否存在
        If IO.File.Exists(dbfilepath) Then
            ' Checked before the entry is written, so a taken name adds nothing to the list.
            MessageBox.Show("该账套已存在，请重新修改账套名称！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Exit Sub

        End If
        ' Opens DbHelper on its current connection, which must be the one holding Accountset.
        ' CreatACCount later switches DbHelper to the new file.
        DbHelper.conOpen()

        Dim strSQL As String
        Dim acc_code As String = Tbox_acccode.Text.Trim
        Dim acc_name As String = Tbox_accname.Text.Trim
        Try

            ' State is always written as 1, and Conntion stores the full file path, so the row
            ' records where its database file lives.
            strSQL = "INSERT INTO Accountset (ACCCode, ACCName,State,Conntion) VALUES (@ACCCode, @ACCName,1, @Conntion)"

            ' Parameters keep the typed code, name and path out of the SQL text, so quotes in a
            ' name cannot break the statement.
            Dim parameters() As SQLiteParameter = {
                                New SQLiteParameter("@ACCCode", acc_code),
                                New SQLiteParameter("@ACCName", acc_name),
                                New SQLiteParameter("@Conntion", dbfilepath)
                                }
            DbHelper.BeginTran()
            DbHelper.TranCmd(strSQL, parameters)
            DbHelper.ExecuTran()
            ' Closed here because CreatACCount switches DbHelper to another connection string and
            ' then opens that connection itself.
            DbHelper.conClose()

            CreatACCount()

            ' Reached only if both the insert and the table creation succeed. An exception from
            ' either is shown by the Catch, and the form stays open.
            Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the schema of a new account file using the same path as the Save handler. It runs
    ''' only after the Accountset row is committed and the list connection is closed.
    ''' </summary>
    Private Sub CreatACCount()
        Dim dbfilepath As String = Application.StartupPath + "\data\" + Tbox_accname.Text.Trim
        ' With System.Data.SQLite's default settings, opening a Data Source that does not exist
        ' creates an empty file. That is how the database file appears before the CREATE TABLE
        ' statements run.
        DbHelper.SetConnection("System.Data.SQLite", "Data Source=" & dbfilepath)
        DbHelper.conOpen()
        ' 创建商品信息表
        DbHelper.ExecuteCommand("CREATE TABLE ar_item_info (Id INTEGER PRIMARY KEY AUTOINCREMENT, item_no TEXT, item_name TEXT,unit_no TEXT,item_code TEXT)")
        ' 创建进销存表
        DbHelper.ExecuteCommand(" CREATE TABLE da_jxc_daysum (                 
               flow_id Integer PRIMARY KEY AUTOINCREMENT ,    
               InvoiceCode Text ,                             
               InvoiceNumber Text ,                           
               DigitalInvoiceNumber Text ,                    
               WldwTaxID Text ,                               
               WldwName Text ,                                
               InvoiceDate Text ,                             
               TaxClassificationCode Text ,                   
               SpecificBusinessType Text ,                    
               GoodsOrTaxableService Text ,                   
               SpecificationModel Text ,                      
               Unit Text ,                                    
               R_Quantity Decimal(18, 2) ,                    
               R_UnitPrice Decimal(18, 2) ,                   
               R_Amount Decimal(18, 2) ,                      
               R_TaxRate Text ,                               
               R_TaxAmount Decimal(18, 2) ,                   
               R_TotalAmount Decimal(18, 2) ,                 
               C_Quantity Decimal(18, 2) ,                    
               C_UnitPrice Decimal(18, 2) ,                   
               C_Amount Decimal(18, 2) ,                      
               C_TaxRate Text ,                               
               C_TaxAmount Decimal(18, 2) ,                   
               C_TotalAmount Decimal(18, 2) ,                 
               K_Quantity Decimal(18, 2) ,                    
               K_UnitPrice Decimal(18, 2) ,                   
               K_Amount Decimal(18, 2) ,                      
               K_TaxRate Text ,                               
               K_TaxAmount Decimal(18, 2) ,                   
               K_TotalAmount Decimal(18, 2) ,                 
               InvoiceSource Text ,                           
               InvoiceType Text ,                             
               InvoiceStatus Text ,                           
               IsPositiveInvoice Text ,                       
               InvoiceRiskLevel Text ,                        
               Issuer Text ,                                  
               Remark Text ,                                  
               TItem_name Text ,                              
               JXCodeName Text ,                              
               K_GrossProfit Decimal(18, 2)  )  ")

        ' 创建往来单位表
        DbHelper.ExecuteCommand("CREATE TABLE ar_supcustvip ( 
                 custvip_id  INTEGER PRIMARY KEY AUTOINCREMENT, 
                 sup_name  TEXT, 
                 sub_no TEXTL, 
                 sup_man  TEXT, 
                 sup_tel  TEXT, 
                 cust_code  TEXT, 
                 sup_type  TEXT, 
                 enter_name  TEXT, 
                 shopcard TEXTL, 
                 sup_addr TEXT )")
        ' 开票明细
        DbHelper.ExecuteCommand("  CREATE TABLE Invoices (  
                    ID INTEGER PRIMARY KEY AUTOINCREMENT NOT NULL, 
                    InvoiceCode TEXT NULL,  
                    InvoiceNumber TEXT NULL,  
                    DigitalInvoiceNumber TEXT NULL,  
                    SellerTaxID TEXT NULL,  
                    SellerName TEXT NULL,  
                    BuyerTaxID TEXT NULL,  
                    BuyerName TEXT NULL,  
                    InvoiceDate TEXT NULL,  
                    TaxClassificationCode TEXT NULL,  
                    SpecificBusinessType TEXT NULL,  
                    GoodsOrTaxableService TEXT NULL,  
                    SpecificationModel TEXT NULL,  
                    Unit TEXT NULL,  
                    Quantity DECIMAL(18, 2) NULL,  
                    UnitPrice DECIMAL(18, 2) NULL,  
                    Amount DECIMAL(18, 2) NULL,  
                    TaxRate TEXT NULL,  
                    TaxAmount DECIMAL(18, 2) NULL,  
                    TotalAmount DECIMAL(18, 2) NULL,  
                    InvoiceSource TEXT NULL,  
                    InvoiceType TEXT NULL,  
                    InvoiceStatus TEXT NULL,  
                    IsPositiveInvoice TEXT NULL,  
                    InvoiceRiskLevel TEXT NULL,  
                    Issuer TEXT NULL,  
                    Remark TEXT NULL,  
                    TItem_name TEXT NULL,  
                    JXCodeName TEXT NULL,  
                    JXCrkType INTEGER NULL  
                    )")

        ' 操作员信息
        DbHelper.ExecuteCommand("CREATE TABLE Operators (  
                    OperatorID INTEGER PRIMARY KEY AUTOINCREMENT,    
                    OperatorName TEXT NOT NULL,           
                    Password TEXT               
                )")

        ' 操作员表
        Dim strSQL As String
        ' Each new account file starts with exactly one operator, named admin, whose password is
        ' given inline in the statement.
        strSQL = "insert into Operators (OperatorName,Password) VALUES ('admin','')"
        DbHelper.BeginTran()
        DbHelper.TranCmd(strSQL)
        DbHelper.ExecuTran()
        ' Closes the new file's connection. Nothing in this file switches DbHelper back to its
        ' earlier connection.
        DbHelper.conClose()

    End Sub

    Private Sub Btn_exit_Click(sender As Object, e As EventArgs) Handles Btn_exit.Click
        Me.Close()
    End Sub

    Private Sub Frm_Config_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        DbHelper.conOpen()

        iterd = DbHelper.GetReader("select max(ACCCode) from Accountset")

        ' The result of Read is not checked because MAX without GROUP BY always returns exactly
        ' one row, even on an empty table.
        iterd.Read()
        ' On an empty Accountset, MAX returns NULL, and DBNull.ToString gives an empty string, so
        ' the first code offered is 0001.
        If iterd(0).ToString.Trim = "" Then
            Tbox_acccode.Text = "0001"

        Else
            ' Otherwise the highest stored code is passed to AutoIDer with "+" to get the proposed
            ' code, which the user can still edit before saving.
            Tbox_acccode.Text = AutoIDer(iterd(0).ToString, "+")

        End If

        ' The reader is closed before the connection it reads from.
        iterd.Close()
        DbHelper.conClose()

    End Sub
End Class
