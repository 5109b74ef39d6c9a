Public Class Symbols

    Private Sub SymbolList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SymbolList.Click
        ' The chosen symbol replaces the selection of the upper box, or goes in at its caret.
        If SymbolList.SelectedItem IsNot Nothing Then
            goti.rtbFrom.SelectedText = CStr(SymbolList.SelectedItem)
        End If
    End Sub
End Class
