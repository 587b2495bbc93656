Imports System.Data.SQLite
Imports System.IO
Imports System.Data.OleDb
Imports System.Security.Cryptography
Imports System.Text
Public Class DataGridHelper

    Public Sub FormatGrid(dbGrid As DataGridView, dt As DataTable)
        ' Xóa tất cả các cột đã được định nghĩa trước đó
        dbGrid.Columns.Clear()

        dbGrid.DataSource = dt

        Dim myWidth(dbGrid.ColumnCount - 1) As Integer ' Khai báo mảng theo số lượng cột

        For i As Integer = 0 To dbGrid.ColumnCount - 1
            ' Đặt lại AutoSizeMode và thiết lập lại Width cho từng cột
            dbGrid.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            myWidth(i) = dbGrid.Columns(i).Width

            ' Đặt định dạng và căn chỉnh nếu cột là kiểu Decimal
            If dbGrid.Columns(i).ValueType.Name = "Decimal" Then
                dbGrid.Columns(i).DefaultCellStyle.Format = "N2"
                dbGrid.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If

            ' Thiết lập lại Width cho từng cột
            dbGrid.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            dbGrid.Columns(i).Width = myWidth(i) + 20 ' Thiết lập chiều rộng mới
        Next
        dbGrid.DefaultCellStyle.SelectionBackColor = PF_Color
    End Sub

End Class

Public Class Class_DataGridViewFilter

    Private WithEvents DbGrid As DataGridView
    Private currentComboBox As ComboBox
    Public Sub New(ByVal dataGridView As DataGridView)
        DbGrid = dataGridView
        AddHandler DbGrid.ColumnHeaderMouseClick, AddressOf DbGrid_ColumnHeaderMouseClick
        ' Them hai se kien nay da xu vi trim mat ComboBox bi dinh rt khi di chuyen cac vi tri doc doc ngang
        AddHandler DbGrid.MouseDown, AddressOf DbGrid_MouseDown
        AddHandler DbGrid.Scroll, AddressOf DbGrid_Scroll
    End Sub
    Private Sub DbGrid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        ' The last header's combo box is disposed, not only removed, so its window is released.
        If currentComboBox IsNot Nothing Then currentComboBox.Dispose()
        DbGrid.Controls.Clear()
        Dim columnIndex As Integer = e.ColumnIndex
        Dim filterComboBox As New ComboBox()
        Dim uniqueValues As New List(Of String)()
        For Each row As DataGridViewRow In DbGrid.Rows
            If Not row.IsNewRow Then
                ' A cell never filled holds Nothing, which lists as an empty value.
                Dim value As String = Convert.ToString(row.Cells(columnIndex).Value)
                If Not uniqueValues.Contains(value) Then
                    uniqueValues.Add(value)
                End If
            End If
        Next
        filterComboBox.Items.Add("All")
        For Each value As String In uniqueValues
            filterComboBox.Items.Add(value)
        Next
        ' Adjust position and add the ComboBox to the DataGridView
        DbGrid.Controls.Add(filterComboBox)
        filterComboBox.Location = DbGrid.GetCellDisplayRectangle(columnIndex, -1, True).Location
        AddHandler filterComboBox.SelectedIndexChanged, Sub(sender2, e2)
                                                            Dim filterValue As String = filterComboBox.SelectedItem.ToString()
                                                            ApplyFilter(columnIndex, filterValue)
                                                        End Sub
        'them group nay da xu vi tri combobox bi dinh rt khi di chuyen cac vi tri doc, ngang tren luoi
        AddHandler filterComboBox.LostFocus, Sub(sender2, e2)
                                                 DbGrid.Controls.Remove(filterComboBox)
                                             End Sub
        currentComboBox = filterComboBox
    End Sub
    Private Sub ApplyFilter(ByVal columnIndex As Integer, ByVal filterValue As String)
        ' The current row cannot be hidden, so the current cell moves to a row that stays.
        Dim keep As DataGridViewRow = DbGrid.Rows.Cast(Of DataGridViewRow).First(Function(r) filterValue = "All" Or Convert.ToString(r.Cells(columnIndex).Value) = filterValue)
        keep.Visible = True
        DbGrid.CurrentCell = keep.Cells(columnIndex)
        For Each row As DataGridViewRow In DbGrid.Rows
            If Not row.IsNewRow Then
                Dim cellValue As String = Convert.ToString(row.Cells(columnIndex).Value)
                If filterValue = "All" Or cellValue = filterValue Then
                    row.Visible = True
                Else
                    row.Visible = False
                End If
            End If
        Next
    End Sub
    Private Sub DbGrid_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Xóa Combobox nếy click chuột bất kỳ vào DataGridView
        If currentComboBox IsNot Nothing Then
            DbGrid.Controls.Remove(currentComboBox)
        End If
    End Sub
    Private Sub DbGrid_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs)
        ' Xóa Combobox nếy click chuột bất kỳ vào DataGridView
        If currentComboBox IsNot Nothing Then
            DbGrid.Controls.Remove(currentComboBox)
        End If
    End Sub
End Class
Public Class Class_Encrypted
    Dim myKey As String = "CHANGEME"
    Dim myIV As String = "IVVECTOR"
    Public Function EncryptDes(ByVal SourceStr As String) As String
        ' 创建一个DES加密服务提供程序
        Try
            Dim myDESCSP As New System.Security.Cryptography.DESCryptoServiceProvider
            ' 将源字符串转换为字节数组
            Dim SourceBytes() As Byte = System.Text.Encoding.Default.GetBytes(SourceStr)
            ' 设置密钥和初始化向量
            myDESCSP.Key = System.Text.Encoding.UTF8.GetBytes(myKey)
            myDESCSP.IV = System.Text.Encoding.UTF8.GetBytes(myIV)

            Dim Output As New MemoryStream()
            Dim Decrypt As New CryptoStream(Output, myDESCSP.CreateEncryptor, CryptoStreamMode.Write)

            Dim SourceWriter As StreamWriter = New StreamWriter(Decrypt)
            SourceWriter.Write(SourceStr)
            SourceWriter.Flush()
            Decrypt.FlushFinalBlock()
            Output.Flush()

            ' 返回表示加密结果的Base64字符串
            Return Convert.ToBase64String(Output.GetBuffer, 0, CInt(Output.Length))
        Catch ex As Exception
            Return ""
        End Try
    End Function
    Public Function DecryptDes(ByVal SourceStr As String) As String
        Try
            ' 创建一个DES加密服务提供程序
            Dim Decrypt As New System.Security.Cryptography.DESCryptoServiceProvider()
            ' 设置密钥和初始化向量
            Decrypt.Key = System.Text.Encoding.UTF8.GetBytes(myKey)
            Decrypt.IV = System.Text.Encoding.UTF8.GetBytes(myIV)

            ' 将加密结果转换为字节数组
            Dim encByte() As Byte = Convert.FromBase64String(SourceStr)

            ' 创建一个MemoryStream并将加密后的数据写入其中
            Dim msDecrypt As New MemoryStream(encByte)

            ' 创建一个CryptoStream，使用解密算法将加密数据流解密
            Dim csDecrypt As New CryptoStream(msDecrypt, Decrypt.CreateDecryptor(), CryptoStreamMode.Read)

            ' 返回解密结果
            Return New StreamReader(csDecrypt).ReadToEnd()
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
Public Class DataGridViewFilter

    Private dataGridView As DataGridView
    Private currentComboBox As ComboBox

    Public Sub New(ByVal dataGridView As DataGridView)
        Me.dataGridView = dataGridView
        ' Add an event handler for the ColumnHeaderMouseClick event

        AddHandler dataGridView.ColumnHeaderMouseClick, AddressOf DataGridView_ColumnHeaderMouseClick
        ' Them hai se kien nay da xu vi trim mat ComboBox bi dinh rt khi di chuyen cac vi tri doc doc ngang
        AddHandler dataGridView.MouseDown, AddressOf DataGridView_MouseDown
        AddHandler dataGridView.Scroll, AddressOf DataGridView_Scroll
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        ' Xóa Combobox nếu có yêu cầu lọc trước khi tạo Combobox mới
        ' The last one is disposed, not only removed, so its window is released.
        If currentComboBox IsNot Nothing Then currentComboBox.Dispose()
        dataGridView.Controls.Clear()
        ' Get the column index that was clicked
        Dim columnIndex As Integer = e.ColumnIndex


        ' Create a ComboBox control
        Dim filterComboBox As New ComboBox()

        ' Get unique values from the clicked column
        Dim uniqueValues As New List(Of String)()
        For Each row As DataGridViewRow In dataGridView.Rows
            If Not row.IsNewRow Then
                ' A cell never filled holds Nothing, which lists as an empty value.
                Dim value As String = Convert.ToString(row.Cells(columnIndex).Value)

                ' Add the value to the unique values list if it's not already present
                If Not uniqueValues.Contains(value) Then
                    uniqueValues.Add(value)
                End If
            End If
        Next

        ' Add the "All" option to the ComboBox
        filterComboBox.Items.Add("All")

        ' Add unique values to the ComboBox
        For Each value As String In uniqueValues
            filterComboBox.Items.Add(value)
        Next

        ' Adjust position and add the ComboBox to the DataGridView
        dataGridView.Controls.Add(filterComboBox)
        filterComboBox.Location = dataGridView.GetCellDisplayRectangle(columnIndex, -1, True).Location

        ' Add an event handler for the SelectedIndexChanged event of the ComboBox
        AddHandler filterComboBox.SelectedIndexChanged, Sub(sender2, e2)
                                                            ' Get the selected filter value
                                                            Dim filterValue As String = filterComboBox.SelectedItem.ToString()

                                                            ' Apply the filter
                                                            ApplyFilter(columnIndex, filterValue)
                                                        End Sub
        'them group nay da xu vi tri combobox bi dinh rt khi di chuyen cac vi tri doc, ngang tren luoi
        AddHandler filterComboBox.LostFocus, Sub(sender2, e2)
                                                 dataGridView.Controls.Remove(filterComboBox)


                                             End Sub 'thêm group nay vi du thang ComboBox chi the hien mot lan khi click vao muc loc de loc
        ' Store the reference to the current ComboBox
        currentComboBox = filterComboBox
    End Sub

    Private Sub ApplyFilter(ByVal columnIndex As Integer, ByVal filterValue As String)
        Try
            ' The current row cannot be hidden, so the current cell moves to a row that stays.
            Dim keep As DataGridViewRow = dataGridView.Rows.Cast(Of DataGridViewRow).First(Function(r) filterValue = "All" Or Convert.ToString(r.Cells(columnIndex).Value) = filterValue)
            keep.Visible = True
            dataGridView.CurrentCell = keep.Cells(columnIndex)

            ' Apply the filter based on the selected filter value
            For Each row As DataGridViewRow In dataGridView.Rows
                ' The new-row placeholder holds no value and cannot be hidden.
                If row.IsNewRow Then Continue For
                Dim cellValue As String = Convert.ToString(row.Cells(columnIndex).Value)

                ' Check if the cell value matches the filter value
                If filterValue = "All" Or cellValue = filterValue Then
                    ' Show the row if it matches the filter
                    row.Visible = True
                Else
                    ' Hide the row if it doesn't match the filter
                    row.Visible = False
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub DataGridView_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Xóa Combobox nếy click chuột bất kỳ vào DataGridView
        If currentComboBox IsNot Nothing Then
            dataGridView.Controls.Remove(currentComboBox)
        End If
    End Sub
    Private Sub DataGridView_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs)
        ' Xóa Combobox nếy click chuột bất kỳ vào DataGridView
        If currentComboBox IsNot Nothing Then
            dataGridView.Controls.Remove(currentComboBox)
        End If
    End Sub
End Class
