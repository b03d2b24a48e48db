''' <summary>
''' Declares the class FrmPara with an empty body, so it adds no members.
''' </summary>
Public Class FrmPara

End Class
