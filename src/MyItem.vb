''' <summary>
''' An entry of the group combo boxes and the group list: the name shown and the row id of
''' tbl_group (-1 stands for "(Ungrouped)", -2 for "(All)").
''' </summary>
Public Class MyItem
    Public MyItemText As String
    Public MyItemID As Integer

    Public Sub New(ByVal sText As String, ByVal intID As Integer)
        MyItemText = sText
        MyItemID = intID
    End Sub

    Public Overrides Function ToString() As String
        Return MyItemText
    End Function
End Class
