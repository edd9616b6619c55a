' The UI tests create forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real forms as a user would: clicks a button by name and answers each modal
''' dialog that the click opens.
''' </summary>
Module FormDriver

    ''' <summary>
    ''' Clicks the named button of frm. Each InputBox it opens gets the next of names and OK;
    ''' each MessageBox is read and closed. Returns what the message boxes said, in order.
    ''' </summary>
    Public Function Click(ByVal frm As Form, ByVal buttonName As String, ByVal ParamArray names() As String) As List(Of String)
        Dim said As New List(Of String)
        Dim answers As New Queue(Of String)(names)
        Dim tmrAnswer As New Timer With {.Interval = 20}
        AddHandler tmrAnswer.Tick,
            Sub()
                For Each dlg As Form In Application.OpenForms
                    If dlg.Modal AndAlso dlg.Visible AndAlso dlg.Controls.Count > 0 Then
                        Dim text = dlg.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        If text Is Nothing Then
                            dlg.Controls.OfType(Of TextBox)().Single().Text = answers.Dequeue()
                        Else
                            said.Add(CStr(text.GetValue(dlg)))
                        End If
                        dlg.DialogResult = DialogResult.OK
                        Exit For
                    End If
                Next
            End Sub
        tmrAnswer.Start()
        Try
            DirectCast(frm.Controls(buttonName), Button).PerformClick()
        Finally
            tmrAnswer.Dispose()
        End Try
        Assert.Empty(answers)
        Return said
    End Function

    ''' <summary>
    ''' The names that frmCollectionClasses lists, top row first.
    ''' </summary>
    Public Function Listed(ByVal frm As Form) As String()
        Return DirectCast(frm.Controls("lstCollection"), ListBox).Items.Cast(Of String)().ToArray()
    End Function

End Module
