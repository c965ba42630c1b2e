''' <summary>
''' Drives the program's start as a user would, after ProgramFolder.Reset. It shows the splash form
''' and fires its timer handler to reach the disclaimer. It accepts the disclaimer inside a Dialogs
''' scope and checks that the planner opens with the Learjet 45 as its aircraft.
''' </summary>
Public Class StartTests
    <Fact>
    Sub SplashThenDisclaimerThenPlannerWithTheDefaultAircraft()
        ProgramFolder.Reset()
        Dim forms = PritaDex.My.MyProject.Forms
        forms.Intro.Show()
        Assert.Equal("Sample Aviation Flight Dept.", forms.Intro.lblQPName.Text)
        Assert.Equal("copyright 1989-" & Today.Year, forms.Intro.Label1.Text)
        ProgramFolder.Raise(forms.Intro, "IntroTimer_Tick")
        Assert.True(forms.Disc.Visible)
        Assert.Contains("ver 1.18.1", forms.Disc.DiscLabel1.Text)
        Using New Dialogs()
            ProgramFolder.Raise(forms.Disc, "cmdDiscYes_Click")
        End Using
        Assert.True(forms.TripPlanning.Visible)
        Assert.Equal("Learjet 45", forms.TripPlanning.lblACType(2).Text)
    End Sub
End Class
