''' <summary>
''' Checks the Gas Lohms tab: the three solve-for choices, the sonic or subsonic label, unit changes
''' that rescale K and the critical properties, and the input checks. Air opens a fresh window on
''' tab 1 and fills the three boxes. Click returns the dialogs a calculation opens, and only a
''' window's first calculation shows the disclaimer. The sonic results fit K times upstream pressure
''' over flow, scaled by the temperature factor.
''' </summary>
Public Class GasTests
    Inherits UiTest

    ''' <summary>The Gas Lohms tab, air at 70 deg F (temperature factor 1) in psia and SLPM, K = 271.</summary>
    Private Shared Function Air(in1 As String, in2 As String, in3 As String) As Form1
        Dim main = Open(1)
        main.tbGLIn1.Text = in1
        main.tbGLIn2.Text = in2
        main.tbGLIn3.Text = in3
        Return main
    End Function

    <Fact>
    Public Sub SolveForLohms_SonicAndSubsonic_AndTheGasFillsItsProperties()
        Dim main = Air("190", "100", "1000")
        ' Whole numbers are shown with a leading space, decimals without one.
        Assert.Equal({" 271", "-221", "546"}, {main.tbGLK.Text, main.tbGLTCrit.Text, main.tbGLPCrit.Text})
        Assert.Equal({Disclaimer}, Click(main.pbGLCAL))
        ' 271 × 190 / 1000 = 51.49, shown to three significant figures.
        Assert.Equal("51.5", main.tbGLOut1.Text)
        Assert.Equal("Using sonic equation", main.lbGLSon.Text)
        ' A pressure ratio of 1.9 takes the sonic equation and 1.89 the subsonic one.
        main.tbGLIn1.Text = "189"
        Click(main.pbGLCAL)
        Assert.Equal("51.1", main.tbGLOut1.Text)
        Assert.Equal("Using subsonic equation", main.lbGLSon.Text)
        ' Choosing another gas replaces all three property boxes at once, with no calculation.
        main.cbGLGasSel.SelectedIndex = 2
        Assert.Equal({" 771", "-450", "33"}, {main.tbGLK.Text, main.tbGLTCrit.Text, main.tbGLPCrit.Text})
    End Sub

    <Fact>
    Public Sub SolveForFlowRate()
        Dim main = Air("100", "14.7", "27.1")
        main.rbGLFlow.Checked = True
        Click(main.pbGLCAL)
        ' Solved the other way round: 271 × 100 / 27.1 = 1000.
        Assert.Equal(" 1000", main.tbGLOut1.Text)
        Assert.Equal("SLPM", main.lbGLOut1U.Text)
    End Sub

    <Fact>
    Public Sub SolveForUpstreamPressure()
        Dim main = Air("10", "50", "1000")
        main.rbGLUpPres.Checked = True
        Click(main.pbGLCAL)
        Assert.Equal("56.8", main.tbGLOut1.Text)
        Assert.Equal("Using subsonic equation", main.lbGLSon.Text)
        main.tbGLIn2.Text = "14.7"
        main.tbGLIn3.Text = "5000"
        Click(main.pbGLCAL)
        ' Sonic again: 10 × 5000 / 271 = 184.5, so 185.
        Assert.Equal(" 185", main.tbGLOut1.Text)
        Assert.Equal("Using sonic equation", main.lbGLSon.Text)
        Assert.Equal({"Lohms", " ", "Flowrate", "SLPM", "Upstream Pressure", "psia"}, {main.lbGLIn1.Text, main.lbGLIn1U.Text, main.lbGLIn3.Text, main.lbGLIn3U.Text, main.lbGLOut1.Text, main.lbGLOut1U.Text})
    End Sub

    <Fact>
    Public Sub Units_GaugePressureBarGravimetricFlowAndCelsius()
        Dim main = Air("50", "0", "1000")
        main.cbGLPU.SelectedIndex = 1
        Click(main.pbGLCAL)
        ' Gauge pressures add 14.7, so 64.7 psia over 14.7 psia is sonic and 271 × 64.7 / 1000 =
        ' 17.5.
        Assert.Equal("17.5", main.tbGLOut1.Text)
        Assert.Equal("psig", main.lbGLIn1U.Text)
        main.cbGLPU.SelectedIndex = 2
        ' In bar, K grows about 14.5 times and the 546 psi critical pressure becomes 37.6 bar.
        Assert.Equal({" 3930", "37.6", "bar"}, {main.tbGLK.Text, main.tbGLPCrit.Text, main.lbGLCPUnit.Text})
        main.cbGLPU.SelectedIndex = 0
        main.cbGLFU.SelectedIndex = 4
        Assert.Equal({"43.8", "PPH"}, {main.tbGLK.Text, main.lbGLIn3U.Text})
        ' 37.78 deg C is 100 deg F: the temperature factor is sqrt(530 / 560) = 0.973.
        main.cbGLFU.SelectedIndex = 0
        main.cbGLTUnit.SelectedIndex = 1
        main.tbGLTemp.Text = "37.78"
        main.tbGLIn1.Text = "100"
        Click(main.pbGLCAL)
        ' 27.1 × 0.973 = 26.4, and the critical temperature of -221 deg F is shown as -141 deg C.
        Assert.Equal("26.4", main.tbGLOut1.Text)
        Assert.Equal({"-141", "°C"}, {main.tbGLTCrit.Text, main.lbGLCTUnit.Text})
    End Sub

    ''' <summary>Air's K in each pressure and flow unit.</summary>
    <Theory>
    <InlineData(3, 0, "39.3")>
    <InlineData(4, 0, "5.24")>
    <InlineData(0, 1, "9.57")>
    <InlineData(0, 2, " 16500")>
    <InlineData(0, 3, " 271000")>
    <InlineData(0, 5, "0.0122")>
    <InlineData(0, 6, "0.331")>
    <InlineData(0, 7, " 331")>
    Public Sub UnitFactors(pressureUnit As Integer, flowUnit As Integer, k As String)
        Dim main = Open(1)
        main.cbGLPU.SelectedIndex = pressureUnit
        main.cbGLFU.SelectedIndex = flowUnit
        ' K follows each list change at once, without a calculation.
        Assert.Equal(k, main.tbGLK.Text)
    End Sub

    <Fact>
    Public Sub Help_OpensAndCloseClosesIt()
        Dim main = Open(1)
        Assert.Equal({"Gas Lohms Help"}, Click(main.pbGlHelp, Press("Close")))
    End Sub

    <Fact>
    Public Sub InputChecks_StopTheCalculationWithAMessage()
        Dim main = Air("100", "14.7", "")
        ' An empty box stops the calculation right after the disclaimer.
        Assert.Equal({Disclaimer, "Please check that all boxes are filled in correctly."}, Click(main.pbGLCAL))
        main.tbGLIn3.Text = "1000"
        main.tbGLIn2.Text = "100"
        ' Equal pressures are refused, so upstream must be strictly greater than downstream.
        Assert.Equal({"Upstream pressure should be greater than downstream pressure."}, Click(main.pbGLCAL))
        main.tbGLIn2.Text = "14.7"
        main.tbGLTemp.Text = "abc"
        Assert.Equal({"Please check that all boxes are filled in correctly."}, Click(main.pbGLCAL))
        main.tbGLTemp.Text = "401"
        Assert.Equal({"Warning! Temperature may not be greater than  400 deg F."}, Click(main.pbGLCAL))
        ' Gas index 4 brings a lower temperature limit of -100 deg F.
        main.cbGLGasSel.SelectedIndex = 4
        main.tbGLTemp.Text = "-101"
        Assert.Equal({"Warning! Temperature may not be less than -100 deg F."}, Click(main.pbGLCAL))
        ' A refused calculation leaves the answer box empty.
        Assert.Equal("", main.tbGLOut1.Text)
    End Sub

    <Fact>
    Public Sub VeryLargeAnswer_IsRefused()
        ' 271 × 100 / 0.0001 is 271 million Lohms, which is refused.
        Dim main = Air("100", "14.7", "0.0001")
        Assert.Equal({Disclaimer, "The answer is very large.  Please try using different units."}, Click(main.pbGLCAL))
        Assert.Equal("", main.tbGLOut1.Text)
    End Sub
End Class
