' Runs an action that may open MsgBox dialogs, closes each dialog as it appears and returns
' their texts. The text field is the one Mono's MessageBox form keeps it in.
Module Dialogs

    Function Answer(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Using closer As New Timer With {.Interval = 50}
            AddHandler closer.Tick,
                Sub()
                    For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                        Dim text = open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        If text IsNot Nothing Then
                            texts.Add(CStr(text.GetValue(open)))
                            open.Close()
                        End If
                    Next
                End Sub
            closer.Start()
            action()
        End Using
        Return texts
    End Function

End Module
