<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' My.Forms keeps its default instances per thread, so each test keeps to its own.
Public Class FormsTests

    <Fact>
    Public Sub StartOpensMainAndHidesFirst()
        ' Setting the default instance to Nothing makes the click build a fresh main, so Visible
        ' reflects this click and not an earlier test.
        My.Forms.main = Nothing
        My.Forms.First.Show()
        My.Forms.First.btnStart.PerformClick()
        Assert.True(My.Forms.main.Visible)
        Assert.False(My.Forms.First.Visible)
        ' Closing disposes main, so the next access through My.Forms makes a new instance.
        My.Forms.main.Close()
    End Sub

    <Fact>
    Public Sub HelpOpensInstructions()
        My.Forms.main.Show()
        My.Forms.main.btnHelp.PerformClick()
        Assert.True(My.Forms.HP.Visible)
        ' Checking the text as well as Visible shows that the help form carries the instructions.
        Assert.Contains("Show Average", My.Forms.HP.tbHelp.Text)
        My.Forms.HP.Close()
    End Sub

    <Fact>
    Public Sub SharewareOpensItsWindow()
        My.Forms.main.Show()
        My.Forms.main.btnShareware.PerformClick()
        Assert.True(My.Forms.Shareware.Visible)
        ' The price label is checked as text, so a change of wording fails this test.
        Assert.Contains("$15 USD", My.Forms.Shareware.Label1.Text)
        My.Forms.Shareware.Close()
    End Sub

End Class
