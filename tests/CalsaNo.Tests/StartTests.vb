''' <summary>
''' Runs the program from Form1.Main, then checks the exit button, cancelling the disclaimer, and
''' the Why Lohms and About menu items. Form1.Main is called on the test's own thread, so a timer
''' started beforehand does the inspecting while Main runs. It presses the intro's OK and closes the
''' main window, which lets Main return to the assertions.
''' </summary>
Public Class StartTests
    Inherits UiTest

    <Fact>
    Public Sub Main_OpensThreeTabsWithTheIntroOnTop_AndIntroOkClosesIt()
        ' Set by the timer and read once Main returns.
        Dim tabs As String = Nothing, onTop As Boolean, closed As Boolean, ticks As Integer
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ticks += 1
                               Dim main = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                               Dim intro = Application.OpenForms.OfType(Of FRMIntro)().FirstOrDefault()
                               ' Waits up to 100 ticks, about ten seconds, for both windows to
                               ' exist.
                               If (main Is Nothing OrElse intro Is Nothing) AndAlso ticks < 100 Then Return
                               t.Stop()
                               tabs = String.Join(",", main.TabControl1.TabPages.Cast(Of TabPage)().Select(Function(p) p.Text))
                               onTop = intro.TopMost AndAlso intro.Visible
                               intro.pbIntroOK.PerformClick()
                               ' The intro's OK disposes it at once.
                               closed = intro.IsDisposed
                               main.Close()
                           End Sub
        t.Start()
        Form1.Main()
        Assert.Equal("Liquid Lohms,Gas Lohms,Sales", tabs)
        Assert.True(onTop)
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub ExitButtonAndDisclaimerCancel_CloseTheMainWindow()
        Dim main = Open()
        main.pbLLExit.PerformClick()
        Assert.True(main.IsDisposed)
        main = Open(1)
        ' Cancelling the disclaimer closes the whole main window, not just the calculation.
        Assert.Equal({Disclaimer}, Click(main.pbGLCAL, Press("Cancel")))
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub WhyLohms_OpensTheIntro()
        Dim main = Open()
        main.MenuWhyLohms.PerformClick()
        ' The intro is found after PerformClick has returned, so the menu shows it without
        ' blocking, and Single shows only one is open.
        Dim intro = Application.OpenForms.OfType(Of FRMIntro)().Single()
        Assert.Equal("Why Lohms", intro.Text)
        intro.pbIntroOK.PerformClick()
        Assert.True(intro.IsDisposed)
    End Sub

    <Fact>
    Public Sub About_ShowsNameVersionAndCompany_AndOkClosesIt()
        Dim main = Open()
        main.MenuAbt.PerformClick()
        Dim about = Application.OpenForms.OfType(Of FrmAbout)().Single()
        Assert.Equal("CalsaNo Version 1.0.0.0", about.lbAboutName.Text)
        Assert.Equal("Sample Fluidics Inc.", about.lbAboutCompany.Text)
        about.pbAboutOK.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub
End Class
