' The "detail" typed DataSet that the forms bind to: the one of 022 (ex1201.addressdetail1).
Public Class DataSet1
    Inherits ex1201.addressdetail1
End Class
