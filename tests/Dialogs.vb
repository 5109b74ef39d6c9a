Imports System.Reflection

''' <summary>
''' Answers the modal windows (message boxes, file dialogs) that the program opens while a test
''' runs, so that none is left open.
''' </summary>
Module Dialogs

    ''' <summary>
    ''' Runs action; each modal window it opens is handed to answer, which must close it.
    ''' </summary>
    Public Sub Answering(ByVal answer As Action(Of Form), ByVal action As Action)
        Dim poll As New Timer With {.Interval = 200}
        AddHandler poll.Tick, Sub()
                                  For Each shown As Form In Application.OpenForms.Cast(Of Form).ToList()
                                      If shown.Modal AndAlso shown.Visible Then answer(shown)
                                  Next
                              End Sub
        poll.Start()
        Try
            action()
        Finally
            poll.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs action and returns the text of each message box it showed, closing them.
    ''' </summary>
    Public Function Messages(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Answering(Sub(box)
                      texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                      box.Close()
                  End Sub, action)
        Return texts
    End Function

    ''' <summary>
    ''' Runs action, typing fileNames into the file dialog it opens and accepting it.
    ''' </summary>
    Public Sub ChoosingFiles(ByVal fileNames As String, ByVal action As Action)
        Answering(Sub(dialog)
                      Dim fileNameBox = dialog.Controls.OfType(Of ComboBox).First(Function(box) box.GetType() Is GetType(ComboBox) AndAlso box.DropDownStyle = ComboBoxStyle.DropDown)
                      fileNameBox.Text = fileNames
                      dialog.AcceptButton.PerformClick()
                  End Sub, action)
    End Sub

End Module
