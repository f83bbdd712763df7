''' <summary>
''' Declares no members; tests expect it shown when help cannot open.
''' </summary>
Public Class helpmissing

End Class
