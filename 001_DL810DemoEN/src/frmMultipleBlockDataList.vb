''' <summary>
''' An empty form class with no members or event handlers of its own.
''' </summary>
Public Class frmMultipleBlockDataList

End Class
