''' <summary>
''' The sales invoice import: Frm_JXFP saving as sales invoices with their buyers.
''' </summary>
Public Class Frm_XXFP
    Inherits Frm_JXFP

    Public Sub New()
        MyBase.New()
        Text = "销项发票导入"
        fplx = "销项发票"
        subcust = "CUST"
    End Sub
End Class
