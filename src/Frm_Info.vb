''' <summary>
''' Another form class with an empty body and no behaviour defined here.
''' </summary>
Public Class Frm_Info

End Class
