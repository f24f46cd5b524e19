''' <summary>
''' Checks the Liquid Lohms tab: Lohms, flow rate and upstream pressure each solved from the other
''' quantities, the unit lists, the fluid list with its typed Other entry, the manual and calculated
''' V-factor, the input checks and the rounding of answers. Water opens a fresh window on tab 0 at
''' 60 deg F with a typed V-factor. The results fit Lohms = 20 × V × sqrt(pressure drop / specific
''' gravity) / GPM, rounded to three significant figures.
''' </summary>
Public Class LiquidTests
    Inherits UiTest

    ''' <summary>Water at 60 deg F (specific gravity 1) with a typed V-factor, the boxes filled in.</summary>
    Private Shared Function Water(in1 As String, in2 As String, in3 As String, Optional vfac As String = "1") As Form1
        Dim main = Open()
        main.tbLLTemp.Text = "60"
        main.rbLLVFME.Checked = True
        main.tbLLVFac.Text = vfac
        main.tbLLIn1.Text = in1
        main.tbLLIn2.Text = in2
        main.tbLLIn3.Text = in3
        Return main
    End Function

    <Fact>
    Public Sub SolveForLohms_VolumetricGravimetricAndCalculatedVFactor()
        Dim main = Water("25", "0", "10", "0.8")
        Assert.Equal({Disclaimer}, Click(main.pbLLCalc))
        ' 20 × 0.8 × sqrt(25) / 10 = 8.00.
        Assert.Equal("8.00", main.tbLLOut1.Text)
        main.cbLLFU.SelectedIndex = 4
        main.tbLLIn3.Text = "2500"
        Click(main.pbLLCalc)
        ' 2500 PPH of water is 5 GPM, which doubles the answer to 16.0.
        Assert.Equal("16.0", main.tbLLOut1.Text)
        Assert.Equal("PPH", main.lbLLIn3U.Text)
        ' SAE #10 oil at 80 deg F: 62.7 cS, specific gravity 0.870; 25 psid gives V = 0.619.
        main.cbLLFluid.SelectedIndex = 9
        main.cbLLFU.SelectedIndex = 0
        main.tbLLTemp.Text = "80"
        main.tbLLIn3.Text = "10"
        main.rbLLVFCal.Checked = True
        ' A calculated V-factor brings the note and writes the V, specific gravity and viscosity
        ' it used into their boxes.
        Assert.Equal({VNote}, Click(main.pbLLCalc))
        Assert.Equal("0.619", main.tbLLVFac.Text)
        Assert.Equal("0.87", main.tbLLSG.Text)
        Assert.Equal("62.7", main.tbLLVC.Text)
        ' 20 × 0.619 × sqrt(25 / 0.87) / 10 is about 6.63.
        Assert.Equal("6.63", main.tbLLOut1.Text)
    End Sub

    <Fact>
    Public Sub SolveForFlowRate()
        Dim main = Water("25", "0", "8")
        main.rbLLFlow.Checked = True
        Click(main.pbLLCalc)
        ' GPM = 20 × sqrt(25) / 8 = 12.5.
        Assert.Equal("12.5", main.tbLLOut1.Text)
        Assert.Equal("GPM", main.lbLLOut1U.Text)
    End Sub

    <Fact>
    Public Sub SolveForUpstreamPressure_TypedAndIteratedVFactor()
        Dim main = Water("10", "5", "10")
        main.rbLLUpPress.Checked = True
        Click(main.pbLLCalc)
        ' The drop is (10 × 10 / 20)² = 25 psid, added to the 5 psi downstream.
        Assert.Equal("30.0", main.tbLLOut1.Text)
        ' SAE #10 oil at 80 deg F: the iteration settles at 45.5 psid with V = 0.692.
        main.cbLLFluid.SelectedIndex = 9
        main.tbLLTemp.Text = "80"
        main.rbLLVFCal.Checked = True
        Assert.Equal({VNote}, Click(main.pbLLCalc))
        Assert.Equal("0.692", main.tbLLVFac.Text)
        ' The 45.5 psid drop plus the 5 psi downstream.
        Assert.Equal("50.5", main.tbLLOut1.Text)
    End Sub

    <Fact>
    Public Sub OtherLiquid_UsesTypedGravityAndViscosity()
        Dim main = Water("25", "0", "10")
        ' Choosing Other shows this message and makes the gravity box editable.
        Assert.Equal({"Please enter the specific gravity and viscosity of the fluid."}, Answer(Sub() main.cbLLFluid.SelectedIndex = 14))
        Assert.False(main.tbLLSG.ReadOnly)
        main.tbLLSG.Text = "0.8"
        main.tbLLVC.Text = "50"
        main.rbLLVFCal.Checked = True
        Click(main.pbLLCalc)
        Assert.Equal("0.666", main.tbLLVFac.Text)
        ' 20 × 0.666 × sqrt(25 / 0.8) / 10 is about 7.44.
        Assert.Equal("7.44", main.tbLLOut1.Text)
    End Sub

    <Fact>
    Public Sub Units_SetTheLabelsThatFollowTheSolveForChoice()
        Dim main = Water("2", "0", "10")
        main.cbLLPU.SelectedIndex = 1
        main.cbLLFU.SelectedIndex = 1
        main.cbLLTU.SelectedIndex = 1
        main.tbLLTemp.Text = "15"
        Click(main.pbLLCalc)
        ' 2 bar is about 29.0 psi and 10 L/min about 2.64 GPM, so 20 × sqrt(29.0) / 2.64 is about
        ' 40.8.
        Assert.Equal("40.8", main.tbLLOut1.Text)
        Assert.Equal({"Upstream Pressure", "bar", "Downstream Pressure", "bar", "Flow rate", "L/min", "Lohms", " "}, Labels(main))
        ' The solve-for choice moves the labels: the unknown takes the output row and the quantity
        ' it replaces moves into that input row.
        main.rbLLFlow.Checked = True
        Assert.Equal({"Upstream Pressure", "bar", "Downstream Pressure", "bar", "Lohms", " ", "Flow rate", "L/min"}, Labels(main))
        main.rbLLUpPress.Checked = True
        Assert.Equal({"Lohms", " ", "Downstream Pressure", "bar", "Flow rate", "L/min", "Upstream Pressure", "bar"}, Labels(main))
        ' 272 K is 30.2 deg F and 492 deg R is 32 deg F, against water's lower limit of 32 deg F.
        main.rbLLLohms.Checked = True
        main.cbLLTU.SelectedIndex = 3
        main.tbLLTemp.Text = "272"
        Assert.Equal({"Warning! Temperature may not be less than  32 deg F."}, Click(main.pbLLCalc))
        main.cbLLTU.SelectedIndex = 2
        main.tbLLTemp.Text = "492"
        ' No message at all: 32 deg F passes, so the limit is inclusive, and this window has
        ' already shown its disclaimer.
        Assert.Empty(Click(main.pbLLCalc))
    End Sub

    Private Shared Function Labels(main As Form1) As String()
        Return {main.lbLLIn1.Text, main.lbLLIn1U.Text, main.lbLLIn2.Text, main.lbLLIn2U.Text, main.lbLLIn3.Text, main.lbLLIn3U.Text, main.lbLLOut1.Text, main.lbLLOut1U.Text}
    End Function

    ''' <summary>25 psi and 10 gpm (5000 pph) in each unit give 10 Lohms.</summary>
    <Theory>
    <InlineData(2, 0, "172.369", "10")>
    <InlineData(3, 0, "1.75768", "10")>
    <InlineData(0, 2, "25", "37854.1")>
    <InlineData(0, 3, "25", "2310")>
    <InlineData(0, 5, "25", "37850")>
    Public Sub UnitFactors(pressureUnit As Integer, flowUnit As Integer, up As String, flow As String)
        ' Each row gives 25 psi and 10 GPM in other units, so a wrong conversion factor shows as a
        ' result other than 10.0.
        Dim main = Water(up, "0", flow)
        main.cbLLPU.SelectedIndex = pressureUnit
        main.cbLLFU.SelectedIndex = flowUnit
        Click(main.pbLLCalc)
        Assert.Equal("10.0", main.tbLLOut1.Text)
    End Sub

    <Fact>
    Public Sub Help_OpensAndCloseClosesIt()
        Dim main = Open()
        Assert.Equal({"Liquid Lohms Help"}, Click(main.pbLLHelp, Press("Close")))
    End Sub

    <Fact>
    Public Sub InputChecks_StopTheCalculationWithAMessage()
        Dim main = Water("25", "0", "")
        Assert.Equal({Disclaimer, "Please check that all boxes are filled in correctly."}, Click(main.pbLLCalc))
        main.tbLLIn3.Text = "10"
        main.tbLLIn2.Text = "25"
        Assert.Equal({"Upstream pressure should be greater than the downstream pressure."}, Click(main.pbLLCalc))
        main.tbLLIn2.Text = "0"
        main.tbLLTemp.Text = ""
        Assert.Equal({"Please check that all boxes are filled in correctly."}, Click(main.pbLLCalc))
        main.tbLLTemp.Text = "401"
        Assert.Equal({"Warning! Temperature may not be greater than  400 deg F."}, Click(main.pbLLCalc))
        main.tbLLTemp.Text = "31"
        Assert.Equal({"Warning! Temperature may not be less than  32 deg F."}, Click(main.pbLLCalc))
        ' Other's message is answered with OK, since no reply is given.
        Answer(Sub() main.cbLLFluid.SelectedIndex = 14)
        main.tbLLSG.Text = "0"
        main.tbLLVC.Text = "50"
        ' Zero specific gravity or viscosity is refused before any result is written.
        Assert.Equal({"Please check the value for specific gravity.  It has to be greater than zero."}, Click(main.pbLLCalc))
        main.tbLLSG.Text = "0.8"
        main.tbLLVC.Text = "0"
        Assert.Equal({"Please check the value for viscosity.  It has to be greater than zero."}, Click(main.pbLLCalc))
        Assert.Equal("", main.tbLLOut1.Text)
    End Sub

    <Fact>
    Public Sub VFactorBrackets()
        ' SAE #10 oil at 80 deg F, 62.7 cS.
        Dim main = Water("0.05", "0", "10")
        main.cbLLFluid.SelectedIndex = 9
        main.tbLLTemp.Text = "80"
        main.rbLLVFCal.Checked = True
        ' Below 0.1 psid no V-factor is computed: the note and a warning follow the disclaimer,
        ' and the box reads 0.000.
        Assert.Equal({Disclaimer, VNote, "Warning!  Pressure difference cannot be below 0.1 psid to calculate V-Factor."}, Click(main.pbLLCalc))
        Assert.Equal("0.000", main.tbLLVFac.Text)
        main.tbLLIn1.Text = "0.5"
        Click(main.pbLLCalc)
        ' V rises with the pressure drop: 0.031 at 0.5 psid, 0.991 at 2000 and 1.00 at 20000.
        Assert.Equal("0.031", main.tbLLVFac.Text)
        main.tbLLIn1.Text = "2000"
        Click(main.pbLLCalc)
        Assert.Equal("0.991", main.tbLLVFac.Text)
        main.tbLLIn1.Text = "20000"
        Click(main.pbLLCalc)
        Assert.Equal("1.00", main.tbLLVFac.Text)
        ' Water at 200 deg F is below 1 cS, so V is 1.
        main.cbLLFluid.SelectedIndex = 13
        main.tbLLTemp.Text = "200"
        main.tbLLIn1.Text = "25"
        Click(main.pbLLCalc)
        Assert.Equal("1.00", main.tbLLVFac.Text)
    End Sub

    ''' <summary>Water, 25 psid and V = 1 give 100 / gpm Lohms.</summary>
    <Fact>
    Public Sub Rounding_AndVeryLargeAnswers()
        Dim main = Water("25", "0", "0.000123")
        Click(main.pbLLCalc)
        ' 100 / 0.000123 = 813008, kept to three significant figures with a whole number's leading
        ' space.
        Assert.Equal(" 813000", main.tbLLOut1.Text)
        main.tbLLIn3.Text = "0.0123"
        Click(main.pbLLCalc)
        Assert.Equal(" 8130", main.tbLLOut1.Text)
        main.tbLLIn3.Text = "2500"
        Click(main.pbLLCalc)
        ' 100 / 2500 = 0.04, padded to three significant figures.
        Assert.Equal("0.0400", main.tbLLOut1.Text)
        main.tbLLIn3.Text = "0.000001"
        Click(main.pbLLCalc)
        ' 100 million Lohms is still shown, while 100 / 0.0000009, about 111 million, is refused.
        Assert.Equal(" 100000000", main.tbLLOut1.Text)
        main.tbLLIn3.Text = "0.0000009"
        Assert.Equal({"The answer is very large.  Please try using different units."}, Click(main.pbLLCalc))
        Assert.Equal("", main.tbLLOut1.Text)
    End Sub
End Class
