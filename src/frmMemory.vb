''' <summary>
''' Empty class, with no members or behaviour defined in this code.
''' </summary>
Public Class frmMemory

End Class
