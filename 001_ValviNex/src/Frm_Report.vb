Imports System.Data.SQLite

''' <summary>
''' Shows one report of Mod_Report. Frm_Show puts the report's SQL in Tag; it takes @NowDate and
''' @EndDate as yyyy-MM-dd text and @quer as the search text.
''' </summary>
Public Class Frm_Report
    Dim DGhelper As New DataGridHelper

    Private Sub Frm_Report_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each load resets the start date to 1 January of the current year, so the first listing
        ' runs from the year's start up to DTP_Date2.
        DTP_Date1.Value = New Date(Now.Year, 1, 1)
        Dim filter As New DataGridViewFilter(DbGrid)
        ' loaditem is overridable, so Load runs the subclass's version; Frm_FPMX fills the grid
        ' through Frm_Wait instead of the query below.
        loaditem()
    End Sub

    ''' <summary>
    ''' The report's SQL, handed over by Frm_Show in Tag.
    ''' </summary>
    Protected Overridable Function ReportSql() As String
        ' A Tag of Nothing throws here, inside loaditem's Try, so the error ends in the message
        ' box.
        Return Tag.ToString
    End Function

    Protected Overridable Sub loaditem()
        Try
            conOpen()
            ' Dates are sent as yyyy-MM-dd text to suit SQLite's date(); the search text is
            ' trimmed, so blank input gives the pattern '%%' in queries that wrap @quer in '%'.
            Dim prm() As SQLiteParameter = {
                New SQLiteParameter("@NowDate", DTP_Date1.Value.ToString("yyyy-MM-dd")),
                New SQLiteParameter("@EndDate", DTP_Date2.Value.ToString("yyyy-MM-dd")),
                New SQLiteParameter("@quer", Trim(TextBox_quer.Text))}
            DGhelper.FormatGrid(DbGrid, GetDataTable(ReportSql(), prm))
            conClose()
        Catch ex As Exception
            ' The connection is closed on failure too, before the message is shown.
            conClose()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button_quer_Click(sender As Object, e As EventArgs) Handles Button_quer.Click
        loaditem()
    End Sub

    Private Sub Btn_ref_Click(sender As Object, e As EventArgs) Handles Btn_ref.Click
        TextBox_quer.Text = ""
        loaditem()
    End Sub

    Private Sub TextBox_quer_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_quer.KeyPress
        If e.KeyChar = ChrW(13) Then
            loaditem()
        End If
    End Sub

    Private Sub Btn_Close_Click(sender As Object, e As EventArgs) Handles Btn_Close.Click
        Me.Close()
        Try
            Frm_Main.TabControl.TabPages.Remove(Frm_Main.TabControl.SelectedTab)
            If Frm_Main.TabControl.TabCount <= P_TabSelindex Then
                P_TabSelindex = Frm_Main.TabControl.TabCount - 1
            End If
            Frm_Main.TabControl.SelectTab(P_TabSelindex)
        Catch ex As Exception
        End Try
    End Sub
End Class
