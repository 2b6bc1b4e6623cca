''' <summary>
''' Runs a short questionnaire: on load it does an arithmetic self-check, then each answer button
''' moves one of three counters (impulse_resist, angry, nice) by a fixed step and confirms, and
''' Button1 opens Form2. The counters are declared outside this class, and nothing stops an answer
''' from being clicked more than once, so repeated clicks keep adding.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The steps net to -1 (+1 -1 -1 +2 -2 -10 +10 +11 -11), so a correct run ends at -1.
        Dim test As Integer = 0

        test = test + 1

        test = test - 1

        test = test - 1

        test = test + 2

        test = test - 2

        test = test - 10

        test = test + 10

        test = test + 11

        test = test - 11

        ' Any result other than -1 counts as failure; the message only warns and loading continues
        ' either way.
        If test < -1 Or test > -1 Then
            MsgBox("TEST has failed. Please click CANCEL to exit the program.  If you click OK, the program may still work. TEST = " & test & "But should be -1")



        End If

    End Sub

    Private Sub Q1NB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Q1NB.Click
        impulse_resist = impulse_resist - 1
        MsgBox("Thank You, We Have Recorded That")

    End Sub

    Private Sub Q1B2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Q1B2.Click
        impulse_resist = impulse_resist + 1
        MsgBox("Thank You, We Have Recorded That")

    End Sub

    Private Sub Q2B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Q2B1.Click
        angry = angry - 1
        MsgBox("Thank You, We Have Recorded That")

    End Sub

    Private Sub Q2B2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Q2B2.Click
        angry = angry + 1
        MsgBox("Thank You, We Have Recorded That")

    End Sub

    Private Sub Q2B3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Q2B3.Click
        ' This answer counts double, +2 against Q2B2's +1.
        angry = angry + 2
        MsgBox("Thank You, We Have Recorded That")

    End Sub

    Private Sub Q3B1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Q3B1.Click
        nice = nice + 1
        MsgBox("Thank You, We Have Recorded That")

    End Sub

    Private Sub Q3B2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Q3B2.Click
        nice = nice - 1
        MsgBox("Thank You, We Have Recorded That")

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Show opens Form2 without blocking, so this form stays usable.
        Form2.Show()

    End Sub
End Class
