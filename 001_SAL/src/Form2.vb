Public Class Form2

    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Valid scores run from -1 to 2, and 0 means nothing was stored. Each If is checked on its
        ' own, so a score above 2 still gets the violent text and also the warning, and a score
        ' below -1 gets the peaceful text.
        Try
            If angry > 1 Then   'WHOOO BOY we have a raging dude.  Recomend a cool down, not going to fix a problem
                FOL1.Text = "Slap Him/Get Violent"
            End If
            If angry = 1 Then  'could still go either way, you mean person wanted to shout at dude
                FOL1.Text = "Yell/Argue in a not-nice way"
            End If
            If angry < 0 Then  'this guy loves his friend, he wants to talk to dude to teach him the violent way ain' kool
                FOL1.Text = "Peacefully Resolve The Conflict"
            End If
            If angry = 0 Then
                MsgBox("We do not have a record for this.  Please return to stage 1")  'This ain't SAL, this is the system getting SAL
            End If
            If angry < -1 Or angry > 2 Then
                MsgBox("Please do not play with the buttons")
            End If
        Catch
            MsgBox("Sorry, something has gone wrong")
        End Try

        ' The swear count comes from the same score. For 0 or out-of-range scores Label6 stays
        ' blank, and the messages show a second time.
        Try
            If angry = 1 Then  'first instance
                Label6.Text = "2"
            End If
            If angry = 2 Then  'second instance
                Label6.Text = "3 or more"
            End If
            If angry = 0 Then
                MsgBox("We do not have a record for this.  Please return to stage 1")
            End If
            If angry = -1 Then  'first instance
                Label6.Text = "1 or less"
            End If
            If angry < -1 Or angry > 2 Then
                MsgBox("Please do not play with the buttons")
            End If
        Catch
            MsgBox("Sorry, Something Has gone wrong")
        End Try

        ' 1 means most of the time
        ' 0 means we need to set it to something, recommend first or second, no "more"
        ' -1 means less than 1 mostly, first instance, I know you say it occasionally, but baby steps.
    End Sub
End Class
