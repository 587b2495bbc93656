''' <summary>
''' Declares a public class that adds no fields, methods or base type here.
''' </summary>
Public Class Frm_M_CW

End Class
