''' <summary>
''' The stock balance built from invoices not yet posted (Mod_Report.qjjqkcwrk), shown the same
''' way as every other report.
''' </summary>
Public Class Frm_jxccxwrk
    Inherits Frm_Report

End Class
