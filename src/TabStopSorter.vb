Public Class TabStopSorter
    Public Sub New(ByVal oContainer As Control, ByVal oStart As Control)
    End Sub
End Class
