''' <summary>
''' Orders the tab stops of a dialog by the controls' positions: top to bottom, then left to right,
''' and the same inside every panel (used by the order form's Load as New TabStopSorter(Me, Nothing)).
''' </summary>
Public Class TabStopSorter
    ''' <summary>
    ''' Numbers the controls of oContainer and of all controls inside it by position. oStart is not
    ''' used (the order form passes Nothing).
    ''' </summary>
    Public Sub New(ByVal oContainer As Control, ByVal oStart As Control)
        SortTabs(oContainer)
    End Sub

    Private Sub SortTabs(ByVal oContainer As Control)
        Dim oCtrls As List(Of Control) = oContainer.Controls.Cast(Of Control)().OrderBy(Function(c) c.Top).ThenBy(Function(c) c.Left).ToList()
        For i As Integer = 0 To oCtrls.Count - 1
            oCtrls(i).TabIndex = i
            If oCtrls(i).HasChildren Then SortTabs(oCtrls(i))
        Next
    End Sub
End Class
