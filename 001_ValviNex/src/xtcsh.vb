Imports System.Data.SQLite
Imports System.IO
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text

Module xtcsh
    '=====================数据库相关变量
    Public ConString As String

    Public rd As SQLiteDataReader   '查询数据集
    Public ds As SQLiteDataAdapter  '适配查询更新数据库
    Public dataTran As SQLiteTransaction    '数据事务
    Public iterd As SQLiteDataReader   '第二个查询数据集
    Public iteds As SQLiteDataAdapter '第二个适配器
    Public SqliteTran As SQLiteTransaction    '第二个数据事务

    Public HcID As String = "1.2.0" '版本号
    Public SoftName As String = "朗记全量发票进销存系统" '软件名称

    Public Pub_LiKey As String = "" '注册用的机器号
    Public P_UserCode As String = "" '记录当前登陆人员编码
    Public P_UserName As String = "" '当前登陆人员名称
    Public P_UserRange As String = "" '记录登陆人员的数据范围
    Public Acc_Name As String = "" '当前登陆的帐套所在excel文件的标志

    Public P_EditSave As String = "" '记录帐套筛选查询条件
    Public P_TabSelindex As Integer = 0 '记录当前操作的账套列表行标
    Public P_Xtsx As Integer = 0 '记录刷新时产生的新账套的位置行标

    Public Sys_QT_syljPrt As Integer '是否打印省略号_1：选择打印；0：不打印
    Public Sys_QT_PrtTx As Integer '是否打印抬头_1：选择打印；0：不打印

    Public kcpd As Boolean = False '是否进行库存盘点
    Public FkcJS As Boolean = False '负库存结算
    Public SNTixin As Boolean = False '系统内部序号选择提醒
    Public SfkTiXin As Boolean = False '是否检查数据库名称参数

    Public PF_Color As Color = Color.FromArgb(78, 143, 224) '设置标准颜色
    Public EditSHdate As Boolean

    ''' <summary>
    ''' Returns SQL text, not data. Top-level departments (fkey 0) are unioned with every operator
    ''' whose status is not the disabled value. Each operator row gets fkey 1 and a ckey from
    ''' Row_Number, so both halves share the columns ckey, fkey, code and name. getdate() is a SQL
    ''' Server function, so the text runs on SQL Server rather than SQLite.
    ''' </summary>
    Public Function OperatorTab() As String
        Return "Select ckey,fkey,code,name from  bs_depart where fkey=0 union All Select Row_Number() over ( order by getdate() ) As ckey,cast(1  As int) As fkey,oper_id As code,oper_name As name from ar_operator where oper_status<>'禁用'"
    End Function

    ''' <summary>
    ''' Splits a code into a text prefix and its trailing digit run, then steps the digits while
    ''' keeping their width. With "+" or an empty sign "INV009" becomes "INV010"; any other sign
    ''' turns "INV010" into "INV009". A code with no trailing digits gets "1" appended, so "ABC"
    ''' gives "ABC1".
    ''' </summary>
    Public Function AutoIDer(input As String, increment As String) As String
        input = Trim(input)
        Dim numericPart As String = ""
        Dim textPart As String = ""

        Dim i As Integer
        ' The scan from the right stops at the first non-digit, so only the final digit run
        ' counts: "A1B22" splits into "A1B" and "22". An all-digit code keeps an empty prefix.
        For i = input.Length - 1 To 0 Step -1
            If Char.IsDigit(input(i)) Then
                numericPart = input(i) & numericPart
            Else
                textPart = input.Substring(0, i + 1)
                Exit For
            End If
        Next

        Dim newVersion As String
        If numericPart = "" Then
            newVersion = input & "1"
        Else
            ' Increment or decrement the numeric part of the version number
            If increment = "+" Or increment = "" Then
                newVersion = IncrementNumber(numericPart)
            Else
                newVersion = DecrementNumber(numericPart)
            End If
            ' PadLeft restores zeros trimmed by DecrementNumber ("010" down to "9", padded back to
            ' "009") but never shortens, so "INV999" incremented gives "INV1000".
            newVersion = textPart & newVersion.PadLeft(numericPart.Length, "0"c)
        End If

        Return newVersion
    End Function

    ''' <summary>
    ''' Adds one by schoolbook carry from the last digit, so digit strings longer than any integer
    ''' type still work; "099" gives "100", and "99" gives "100" with the final carry prepended. A
    ''' non-digit character makes Convert.ToInt32 throw.
    ''' </summary>
    Public Function IncrementNumber(number As String) As String
        Dim result As String = ""
        Dim carry As Integer = 1

        Dim i As Integer
        For i = number.Length - 1 To 0 Step -1
            Dim digit = Convert.ToInt32(number(i).ToString)
            Dim sum As Integer = digit + carry
            carry = sum \ 10
            result = (sum Mod 10).ToString() & result
        Next

        If carry > 0 Then
            result = carry.ToString() & result
        End If

        Return result
    End Function

    ''' <summary>
    ''' Subtracts one by borrowing from the right; the borrow stays set while digits wrap, so "100"
    ''' gives "099", which is trimmed to "99".
    ''' </summary>
    Public Function DecrementNumber(number As String) As String
        Dim result As String = ""
        Dim borrow As Integer = 1

        For i = number.Length - 1 To 0 Step -1
            Dim digit = Convert.ToInt32(number(i).ToString)
            Dim difference As Integer = digit - borrow
            If difference < 0 Then
                difference += 10
                borrow = 1
            Else
                borrow = 0
            End If
            result = difference.ToString() & result
        Next

        Return result.TrimStart("0"c)
    End Function

    ''' <summary>
    ''' True as soon as both strings hold the same pair of neighbouring characters at the same
    ''' index; "abcd" and "xbcy" match at index 1. Only the common length is compared, and strings
    ''' shorter than two characters never match.
    ''' </summary>
    Public Function CheckConsecutiveChars(str1 As String, str2 As String) As Boolean
        Dim minLength As Integer = Math.Min(str1.Length, str2.Length)
        Dim foundTrue As Boolean = False

        For i As Integer = 0 To minLength - 2
            If str1(i) = str2(i) AndAlso str1(i + 1) = str2(i + 1) Then
                foundTrue = True
                Exit For
            End If
        Next

        Return foundTrue
    End Function


    ''' <summary>
    ''' 打开窗体
    ''' </summary>
    Public Sub Frm_Show(Frm_Name As Form, Frm_Caption As String, DO_Tab As TabControl, Optional ByVal TValue As String = "")
        Dim tp As New TabPage
        tp.Text = "  " & Frm_Caption & "  "
        With Frm_Name
            .Tag = 1
            ' A Form must stop being top-level before it can be added to another control's
            ' Controls collection, otherwise Add throws.
            .TopLevel = False
            .Tag = TValue
            tp.Controls.Add(Frm_Name)
            .Dock = DockStyle.Fill
            .WindowState = FormWindowState.Maximized
            DO_Tab.TabPages.Add(tp)
            DO_Tab.Dock = DockStyle.Fill
            DO_Tab.SelectTab(tp)
            .Show()
            .WindowState = FormWindowState.Normal
            .Dock = DockStyle.Fill
        End With
    End Sub

    Public Sub DisPose_TabPage()
    End Sub

    ''获取config文件的连接字符串
    Public Sub getConfig()
        ' The encrypted settings file sits beside the executable; ReadAllText throws if it is
        ' missing, and nothing here catches that.
        Dim waysPath As String = System.Windows.Forms.Application.StartupPath + "\config.spz"
        Dim ini As FileInfo = New FileInfo(waysPath)
        Dim Soft_Base = File.ReadAllText(waysPath, System.Text.Encoding.UTF8)
        Soft_Base = DecryptDes(Trim(Soft_Base), "YOUR_KEY", "YOUR_IV_")

        ' The decrypted text must hold exactly four semicolon-separated fields: server, database,
        ' user and password. A failed decryption returns an empty string, which splits into one
        ' field, so ConString keeps its previous value. A semicolon inside the password adds a
        ' field and is rejected the same way.
        If UBound(Split(Soft_Base, ";")) = 3 Then
            Dim ConServe As String
            ConServe = Split(Soft_Base, ";")(0) '数据库服务器
            Dim Con_DBName As String
            Con_DBName = Split(Soft_Base, ";")(1) '数据库名称
            Dim Con_namer As String
            Con_namer = Split(Soft_Base, ";")(2) '数据库用户名
            Dim Con_Seceret As String
            Con_Seceret = Split(Soft_Base, ";")(3) '数据库密码
            ConString = "data source=" + ConServe + ";initial catalog=" + Con_DBName + ";User ID=" + Con_namer + ";Password=" + Con_Seceret + ";"
        End If
    End Sub

    ''DES加密
    Public Function EncryptDes(ByVal SourceStr As String, ByVal myKey As String, ByVal myIV As String) As String
        Dim ReStr As String
        Try
            Dim my As New System.Security.Cryptography.DESCryptoServiceProvider
            Dim inputByteArray As Byte()
            inputByteArray = System.Text.Encoding.Default.GetBytes(SourceStr)
            '设置密匙
            my.Key = System.Text.Encoding.UTF8.GetBytes(myKey)
            '设置初始化向量
            my.IV = System.Text.Encoding.UTF8.GetBytes(myIV)
            Dim ms As New System.IO.MemoryStream
            Dim cs As New System.Security.Cryptography.CryptoStream(ms, my.CreateEncryptor, System.Security.Cryptography.CryptoStreamMode.Write)
            ' The StreamWriter writes UTF-8 by default, matching the StreamReader default in
            ' DecryptDes, so non-English text round-trips.
            Dim sw As New System.IO.StreamWriter(cs)
            sw.Write(SourceStr)
            sw.Flush()
            cs.FlushFinalBlock()
            ms.Flush()
            '使用Convert.ToBase64String(仅支持英文)将二进制流转换成字符串
            ReStr = Convert.ToBase64String(ms.GetBuffer, 0, CInt(ms.Length))
        Catch ex As Exception
            ReStr = ""
        End Try
        Return ReStr
    End Function

    ''DES解密
    Public Function DecryptDes(ByVal SourceStr As String, ByVal myKey As String, ByVal myIV As String) As String
        Dim ReStr As String
        Try
            Dim my As New System.Security.Cryptography.DESCryptoServiceProvider
            '设置密匙
            my.Key = System.Text.Encoding.UTF8.GetBytes(myKey)
            '设置初始化向量
            my.IV = System.Text.Encoding.UTF8.GetBytes(myIV)
            '将base64字符串转换成二进制流，以供解密
            Dim bysDes As Byte() = Convert.FromBase64String(SourceStr)
            '转换成二进制流，以供解密
            Dim ms As New System.IO.MemoryStream(bysDes)
            Dim cs As New System.Security.Cryptography.CryptoStream(ms, my.CreateDecryptor, System.Security.Cryptography.CryptoStreamMode.Read)
            Dim sr As New System.IO.StreamReader(cs)
            ReStr = sr.ReadToEnd
        Catch ex As Exception
            ReStr = ""
        End Try
        Return ReStr
    End Function

    ''' <summary>
    ''' Reverses the trimmed text, then shifts each character code by (l - i - 2) * 2 for 1-based
    ''' position i. For "abc", the reversed "cba" is shifted by 0, -2 and -4 to give "c`]". A shift
    ''' that leaves Chr's range throws, and the result is an empty string.
    ''' </summary>
    Public Function Encrypt(ByVal pToEncrypt As String) As String
        Try
            Dim S1, S2, m, a As String
            Dim i, T, l As Long
            m = Trim$(pToEncrypt)
            l = Len(m) '长度
            S1 = ""
            S2 = ""
            For i = l To 1 Step -1
                S2 = S2 & Mid$(m, i, 1)
            Next i
            m = S2
            For i = 1 To l
                S1 = S1 & Chr(Asc(Mid$(m, i, 1)) + (l - i - 2) * 2)
            Next
            Encrypt = S1
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Spells an amount as capital Chinese money text. The value is formatted to two decimals and
    ''' the point removed, so the last two digits are jiao and fen, and position i takes unit
    ''' Mid(Sz, PD - i + 1). For example 1005.30 becomes "100530" and reads 壹仟零伍元叁角.
    ''' </summary>
    Public Function RMBChinese(ByVal Rmb As Double) As String
        Dim Vbz, Sz As String '人民币汉字 数字符号
        Dim PD, i As Integer '判断是否
        Dim Zhuan, Rmbzx As String '转换 人民格式化
        Dim gz As Integer
        Zhuan = Format(Rmb, "###0.00")
        Zhuan = Zhuan.Replace(".", "")
        PD = Len(Zhuan)
        Sz = "分角元拾佰仟万拾佰仟亿拾佰仟"
        ' Digit d from 1 to 9 picks character d of Vbz; zero is never looked up by digit and only
        ' appears through the 零 rule.
        Vbz = "壹貳叁肆伍陆柒捌玖零"
        For i = 1 To PD
            If i < PD - 2 Then
                If Val(Mid(Zhuan, i, 1)) > 0 Then
                    Rmbzx = Rmbzx & Mid(Vbz, Val(Mid(Zhuan, i, 1)), 1)
                    Rmbzx = Rmbzx & Mid(Sz, PD - i + 1, 1)
                End If
            End If
            ' gz records whether any of the 拾, 佰 or 仟 places above the 万 digit is non-zero. This
            ' lets 万 still be written when the 万 digit itself is zero: 1200000 gives 壹佰貳拾万元整.
            If i < PD - 6 And i > PD - 10 Then
                If Val(Mid(Zhuan, i, 1)) > 0 Then
                    gz = 1
                End If
            End If
            If i = PD - 6 Then
                If Val(Mid(Zhuan, PD - 6, 1)) = 0 And gz > 0 Then
                    Rmbzx = Rmbzx & "万"
                End If
                gz = 0
            End If
            ' 亿 is appended here only for a zero digit; a non-zero 亿 digit already gets its unit
            ' from Sz.
            If i = PD - 10 AndAlso Val(Mid(Zhuan, PD - 10, 1)) = 0 Then
                Rmbzx = Rmbzx & "亿"
            End If
            ' A 零 goes in for a zero integer digit only when the next digit is non-zero, so a run
            ' of zeros yields one 零. In "100530", position 2 is followed by a zero and adds
            ' nothing, while position 3 is followed by 5 and adds 零.
            If PD > 4 And Val(Mid(Zhuan, i, 1)) = 0 And i < PD - 2 Then
                If Val(Mid(Zhuan, i + 1, 1)) > 0 Then
                    Rmbzx = Rmbzx & "零"
                End If
            End If
            ' No 元 for an amount below one yuan (a zero integer part), save for zero itself.
            If i = PD - 2 And Val(Mid(Zhuan, PD - 2, 1)) = 0 And (PD > 3 Or Rmb = 0) Then
                Rmbzx = Rmbzx & Mid(Sz, 3, 1)
            End If
            If i = PD - 2 And Val(Mid(Zhuan, PD - 2, 1)) > 0 Then
                Rmbzx = Rmbzx & Mid(Vbz, Val(Mid(Zhuan, PD - 2, 1)), 1)
                Rmbzx = Rmbzx & Mid(Sz, 3, 1)
            End If
            If i = PD - 1 And Val(Mid(Zhuan, PD - 1, 1)) > 0 Then
                Rmbzx = Rmbzx & Mid(Vbz, Val(Mid(Zhuan, PD - 1, 1)), 1)
                Rmbzx = Rmbzx & Mid(Sz, 2, 1)
            End If
            If i = PD And Val(Mid(Zhuan, PD, 1)) > 0 Then
                Rmbzx = Rmbzx & Mid(Vbz, Val(Mid(Zhuan, PD, 1)), 1)
                Rmbzx = Rmbzx & Mid(Sz, 1, 1)
            End If
            ' 整 is added only when both jiao and fen are zero; 12.50 ends with 角 instead.
            If i = PD And Mid(Zhuan, PD, 1) = "0" And Mid(Zhuan, PD - 1, 1) = "0" Then
                Rmbzx = Rmbzx & "整"
            End If
        Next
        ' The check runs after the loop, so the text is built first and then replaced by the
        ' message when the integer part exceeds twelve digits (PD over 14 with the two decimal
        ' digits).
        If PD <= 14 Then
            Rmbzx = Rmbzx & ""
            Return Rmbzx
        Else
            Return "需转换的金额整数长度超过了12位！"
        End If
    End Function

    Private ReadOnly OrderRandom As New Random()
    ''' <summary>
    ''' The number is XJ, then the chosen date as yyyyMMdd, the current time as HHmmss, and a random
    ''' value from 1000 to 9998, since Next excludes its upper bound. That makes XJ plus 18
    ''' characters. Uniqueness rests only on the time and the random part; nothing checks existing
    ''' numbers.
    ''' </summary>
    Public Function GetOrderNumber(selectedDate As DateTime, ByVal XJ As String) As String
        ' 使用selectedDate获取日期，并定义orderNumber、datePart和timePart变量
        Dim datePart As String = selectedDate.ToString("yyyyMMdd")
        Dim timePart As String = DateTime.Now.ToString("HHmmss")

        ' One generator for every call: a new one per call is seeded from the clock, and numbers
        ' made within the same moment would repeat.
        Dim randomNumber As String = OrderRandom.Next(1000, 9999).ToString()

        ' 将当前日期和时间与选择的日期拼接，再将随机数拼接，得到最后的新单号
        Dim orderNumber As String
        orderNumber = XJ + datePart + timePart + randomNumber

        Return orderNumber
    End Function

End Module
