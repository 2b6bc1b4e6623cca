<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets a new instance, so the constructor and Dispose run around every test; the scores
''' are shared variables, which is also why parallel runs are turned off.
''' </summary>
Public Class QuestionnaireTests
    Implements IDisposable

    Private Const Recorded As String = "Thank You, We Have Recorded That"
    Private ReadOnly form As New Form1()

    Public Sub New()
        ' Clear the scores so earlier tests don't leak into this one.
        angry = 0
        nice = 0
        impulse_resist = 0
        ' Show runs inside Answer so any dialog Form1 raises while loading is closed rather than
        ' blocking.
        Dialogs.Answer(AddressOf form.Show)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing a form changes OpenForms, so the loop walks a copy; this also closes any Form2
        ' left open by a Next click.
        For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            open.Close()
        Next
        form.Dispose()
    End Sub

    ' Clicks an answer and returns how much it moved the score, after its one confirmation.
    Private Function Click(button As Button, score As Func(Of Integer)) As Integer
        ' Returning the difference means the result is the change made by this click, whatever the
        ' score was before.
        Dim before = score()
        ' The click must raise exactly one dialog, and its text must be Recorded.
        Assert.Equal({Recorded}, Dialogs.Answer(AddressOf button.PerformClick))
        Return score() - before
    End Function

    <Fact>
    Public Sub StartOpensForm1WithoutSelfCheckWarning()
        Dim mainForm As Form = Nothing
        Dim shown = Dialogs.Answer(
            Sub()
                Using quit As New Timer With {.Interval = 500}
                    AddHandler quit.Tick,
                        Sub()
                            quit.Stop()
                            ' Last takes the newest open form, expected to be the one the entry
                            ' point opened, since the test's own Form1 is already open.
                            mainForm = Application.OpenForms.Cast(Of Form)().Last()
                            mainForm.Close()
                        End Sub
                    quit.Start()
                    GetType(Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}})
                End Using
            End Sub)
        Assert.Empty(shown)
        Assert.IsType(Of Form1)(mainForm)
        Assert.Equal("SAL", mainForm.Text)
    End Sub

    <Fact>
    Public Sub MarshmallowAnswersMoveImpulseResist()
        ' Taking the one marshmallow now is the impulse; waiting for two resists it.
        Assert.Equal(-1, Click(form.Q1NB, Function() impulse_resist))
        Assert.Equal(1, Click(form.Q1B2, Function() impulse_resist))
    End Sub

    <Fact>
    Public Sub StolenIdeaAnswersMoveAngry()
        Assert.Equal(-1, Click(form.Q2B1, Function() angry))
        Assert.Equal(1, Click(form.Q2B2, Function() angry))
        Assert.Equal(2, Click(form.Q2B3, Function() angry))
        ' After the three clicks angry is -1 + 1 + 2 = 2, the same as the first theory row, so
        ' Next shows no dialog.
        Assert.Empty(Dialogs.Answer(AddressOf form.Button1.PerformClick))
        Assert.Equal("Slap Him/Get Violent", Application.OpenForms.OfType(Of Form2)().Single().FOL1.Text)
    End Sub

    <Fact>
    Public Sub HundredDollarAnswersMoveNice()
        Assert.Equal(1, Click(form.Q3B1, Function() nice))
        Assert.Equal(-1, Click(form.Q3B2, Function() nice))
    End Sub

    <Theory>
    <InlineData(2, "Slap Him/Get Violent", "3 or more", 0)>
    <InlineData(1, "Yell/Argue in a not-nice way", "2", 0)>
    <InlineData(-1, "Peacefully Resolve The Conflict", "1 or less", 0)>
    <InlineData(0, "", "", 2)>
    <InlineData(5, "Slap Him/Get Violent", "", 2)>
    Public Sub NextShowsMonsterFromAngry(score As Integer, reaction As String, swears As String, messages As Integer)
        Dim expected As New List(Of String)
        ' For rows 0 and 5 Next is expected to show two identical dialogs; a score of 0 gets the
        ' stage 1 text and any other score gets the buttons text.
        For i = 1 To messages
            expected.Add(If(score = 0, "We do not have a record for this.  Please return to stage 1", "Please do not play with the buttons"))
        Next
        ' Set angry directly instead of clicking the Q2 buttons.
        angry = score
        Assert.Equal(expected, Dialogs.Answer(AddressOf form.Button1.PerformClick))
        ' Single fails if Next opened no Form2 or more than one.
        Dim monster = Application.OpenForms.OfType(Of Form2)().Single()
        Assert.Equal("SAL MONSTER", monster.Text)
        Assert.Equal(reaction, monster.FOL1.Text)
        Assert.Equal(swears, monster.Label6.Text)
    End Sub

End Class
