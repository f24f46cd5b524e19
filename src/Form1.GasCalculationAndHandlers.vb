' Runs the gas and liquid sections of a Lohm flow calculator form. Handlers keep the unit labels,
' the K constant and the critical-point boxes in step with the selected gas, pressure unit, flow
' unit and mode, and they clear the answer whenever an input changes. GLKEvaluation fills shared
' fields (GLKConst, UsePSIG, GasTLL, GasTUL, GLGrav) that GLCalculate reads later, so it has to
' run after any gas or unit change and before a calculation. Each calculate button first passes a
' disclaimer shown at most once per session through DiscAcc. It then runs GLCalculate, or VFCheck
' followed by LLCalculate. Form load seeds the combo indexes and the shared flags.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'UserFluid allows the program to know whether UserLG was used and what values should be used

#Region "Form Declaration"
#End Region
#Region "Gas Calculation"
    'This function basically does everything.  It checks that no part of the input is left blank,
    'Then it figures the temperature correction factor, then determines which flow equation to use,
    'either sub/super sonic Lohms, or sub/super sonic Flowrate.
    Function GLCalculate()
        ' BadString gathers every validation failure. Once it is true, the method jumps to
        ' SkipCalc, so tbGLOut1 is never written and keeps the blank left by the change handlers.
        Dim BadString As Boolean
        ' These are Object under Option Strict Off, so the arithmetic and comparisons on them are
        ' late bound. ReturnStr holds a warning string at first and the numeric answer later.
        Dim Temperature, UpPressure, DnPressure, TempCorrection, ReturnStr As Object
        Dim SonicFlow As Boolean
        BadString = False
        ' All three inputs and the temperature must be numeric in every mode, even where In3 is
        ' only passed along as text.
        If Not IsNumeric(tbGLIn1.Text) Or Not IsNumeric(tbGLIn2.Text) Or Not IsNumeric(tbGLIn3.Text) Or Not IsNumeric(tbGLTemp.Text) Then
            MsgBox("Please check that all boxes are filled in correctly.")
            BadString = True
        End If
        If BadString Then
            GoTo SkipCalc
        End If
        ' The limits come from the last GLKEvaluation run for the selected gas. For example, gas
        ' index 4 sets GasTLL to -100, so an entry of -150 deg F is rejected before any flow math
        ' runs.
        Temperature = glTempF()
        If Temperature < GasTLL Then
            ReturnStr = "Warning! Temperature may not be less than " & Str(GasTLL) & " deg F."
            MsgBox(ReturnStr)
            BadString = True
        End If
        If Temperature > GasTUL Then
            ReturnStr = "Warning! Temperature may not be greater than " & Str(GasTUL) & " deg F."
            MsgBox(ReturnStr)
            BadString = True
        End If
        If BadString Then
            GoTo SkipCalc
        End If
        ' The correction factor is computed once and used by both branches. In the
        ' upstream-pressure branch it multiplies GLKConst in both denominators.
        TempCorrection = GLTCFCalc(Temperature)
        ' Lohms mode and flowrate mode share this path. In1 and In2 are pressures, and the third
        ' box goes to GasLohmsFlow together with the sonic decision made here.
        If rbGLLohms.Checked Or rbGLFlow.Checked Then
            If UsePSIG Then
                ' With PSIG selected, 14.696704 is added to both pressures so the sonic test and
                ' the flow equation always receive absolute values. For example, 10 psig becomes
                ' 24.696704.
                UpPressure = Val(tbGLIn1.Text) + 14.696704
                DnPressure = Val(tbGLIn2.Text) + 14.696704
            Else
                UpPressure = Val(tbGLIn1.Text)
                DnPressure = Val(tbGLIn2.Text)
            End If
            ' IsSonic runs before the order of the pressures is checked. Its result is discarded
            ' when the check below fails.
            SonicFlow = IsSonic(UpPressure, DnPressure)
            ' Equal pressures are rejected as well, because the test is <= rather than <.
            If UpPressure <= DnPressure Then
                BadString = True
                MsgBox("Upstream pressure should be greater than downstream pressure.")
            End If
            If BadString Then
                GoTo SkipCalc
            End If
            ' The third input is handed over as the raw text of tbGLIn3, not as a converted
            ' number.
            ReturnStr = GasLohmsFlow(GLKConst, TempCorrection, UpPressure, DnPressure, tbGLIn3.Text, SonicFlow)
        ElseIf rbGLUpPres.Checked Then
            If UsePSIG Then
                ' Only the downstream pressure is made absolute here, since the upstream pressure
                ' is the result.
                DnPressure = Val(tbGLIn2.Text) + 14.696704
            Else
                DnPressure = Val(tbGLIn2.Text)
            End If
            Dim SonicEqUp, SubsonicEqUp As Object
            ' In this mode In1 holds Lohms and In3 holds the flowrate. P_up = L*Q / (K*Ft).
            SonicEqUp = CDbl(tbGLIn1.Text) * CDbl(tbGLIn3.Text) / (GLKConst * TempCorrection)
            ' P_up = P_dn + (L*Q)^2 / (4 * P_dn * (Ft*K)^2). Example: L*Q = 100, Ft*K = 1 and P_dn
            ' = 50 give 50 + 10000/200 = 100.
            SubsonicEqUp = DnPressure + (CDbl(tbGLIn1.Text) * CDbl(tbGLIn3.Text)) ^ 2 / (4 * DnPressure * (TempCorrection * GLKConst) ^ 2)
            ' The first estimate is compared with 1.9 times the downstream pressure to pick the
            ' formula. Example: SonicEqUp 90 and DnPressure 50 give 1.8, so SubsonicEqUp is
            ' returned; 100 and 50 give 2.0, so SonicEqUp is returned.
            If (SonicEqUp / DnPressure) < 1.9 Then
                ' The label tells the user which of the two estimates was returned.
                Me.lbGLSon.Text = "Using subsonic equation"
                ReturnStr = SubsonicEqUp
            Else
                Me.lbGLSon.Text = "Using sonic equation"
                ReturnStr = SonicEqUp
            End If
            ' The absolute result is turned back into gauge so it matches the unit of the inputs.
            ' For example, 100 psia shows as 85.303296.
            If UsePSIG Then
                ReturnStr = ReturnStr - 14.696704
            End If
        End If
        ' The rounded answer is tested first. When isRid flags it, only a message is shown and the
        ' output box stays empty.
        If isRid(myLohmRnd(ReturnStr)) Then
            MsgBox("The answer is very large.  Please try using different units.")
        Else
            tbGLOut1.Text = myLohmRnd(ReturnStr)
        End If
SkipCalc:
    End Function
    ''' <summary>
    ''' Rebuilds GLKConst from the selected gas, pressure unit and flow unit. It also sets GasTLL,
    ''' GasTUL, UsePSIG and GLGrav for GLCalculate and refreshes the K, critical pressure and
    ''' critical temperature boxes.
    ''' </summary>
    Function GLKEvaluation()
        'GLVolRatio and GLGraRatio are variables that hold the volumetic and gravimetric ratio of a gas
        Dim GLPcrit As Long
        Dim GLTcrit As Long
        Dim UnitTFac As Double
        Dim GLPresFac As Double
        Dim sFrmt As String

        ' An unset index of -1 falls back to 0. Assigning it raises that combo's
        ' SelectedIndexChanged handler, which calls back into this method.
        If Me.cbGLFU.SelectedIndex < 0 Then
            Me.cbGLFU.SelectedIndex = 0
        End If
        If Me.cbGLPU.SelectedIndex < 0 Then
            Me.cbGLPU.SelectedIndex = 0
        End If
        'GLTcrit = critical temperature in F
        'GLPcrit in psia
        Select Case Me.cbGLGasSel.SelectedIndex 'The gas we're currently using
            ' Each fixed gas supplies both ratios, a critical point in deg F and psia, and its
            ' allowed temperature range in deg F. GLGrav, set further down, decides which ratio
            ' feeds GLKConst.
            Case 0 'Air
                GLVolRatio = 271
                GLGraRatio = 43.8
                GLTcrit = -221
                GLPcrit = 546
                GasTLL = -300
                GasTUL = 400
            Case 1
                GLVolRatio = 1030
                GLGraRatio = 11.6
                GLTcrit = -400
                GLPcrit = 188
                GasTLL = -300
                GasTUL = 400
            Case 2
                GLVolRatio = 771
                GLGraRatio = 17.3
                GLTcrit = -450
                GLPcrit = 33
                GasTLL = -300
                GasTUL = 400
            Case 3
                GLVolRatio = 343
                GLGraRatio = 38.7
                GLTcrit = -380
                GLPcrit = 389
                GasTLL = -300
                GasTUL = 400
            Case 4
                GLVolRatio = 319
                GLGraRatio = 34.8
                GLTcrit = -80
                GLPcrit = 670
                GasTLL = -100
                GasTUL = 400
            Case 5
                GLVolRatio = 276
                GLGraRatio = 43.2
                GLTcrit = -232
                GLPcrit = 492
                GasTLL = -300
                GasTUL = 400
            Case 6
                GLVolRatio = 274
                GLGraRatio = 43
                GLTcrit = -218
                GLPcrit = 514
                GasTLL = -300
                GasTUL = 400
            Case 7
                GLVolRatio = 251
                GLGraRatio = 42.2
                GLTcrit = 90
                GLPcrit = 717
                GasTLL = -100
                GasTUL = 400
            Case 8
                GLVolRatio = 257
                GLGraRatio = 46
                GLTcrit = -182
                GLPcrit = 730
                GasTLL = -300
                GasTUL = 400
            Case 9
                GLVolRatio = 245
                GLGraRatio = 54.6
                GLTcrit = -187
                GLPcrit = 705
                GasTLL = -300
                GasTUL = 400
            Case 10
                GLVolRatio = 213
                GLGraRatio = 52.4
                GLTcrit = 88
                GLPcrit = 1072
                GasTLL = -100
                GasTUL = 400
            Case 11
                GLVolRatio = 214
                GLGraRatio = 52.7
                GLTcrit = 98
                GLPcrit = 1053
                GasTLL = -100
                GasTUL = 400
            Case 12
                GLVolRatio = 176
                GLGraRatio = 63
                GLTcrit = 315
                GLPcrit = 1141
                GasTLL = 0
                GasTUL = 400
            Case 13
                GLVolRatio = 123
                GLGraRatio = 83.2
                GLTcrit = 233
                GLPcrit = 580
                GasTLL = 0
                GasTUL = 400
            ' A gas added through AddGasPop. Its ratios follow choked flow, with C(k) = sqrt(k) *
            ' (2 / (k + 1)) ^ ((k + 1) / (2 * (k - 1))), which tends to e^-0.5 as k goes to 1. Air,
            ' MW 28.96 and k 1.4, gives 271 and 43.8.
            Case 14
                ' GLTcrit and GLPcrit are not set for an added gas, so they keep their initial 0.
                Dim GLCk As Double
                ' k = 1 is handled apart because the exponent divides by k - 1. For k = 1.4 the
                ' general formula gives about 0.685.
                If KRatio = 1 Then
                    GLCk = Math.Exp(-0.5)
                Else
                    GLCk = Math.Sqrt(KRatio) * (2 / (KRatio + 1)) ^ ((KRatio + 1) / (2 * (KRatio - 1)))
                End If
                GLVolRatio = 2130 * GLCk / Math.Sqrt(MolecularWeight)
                GLGraRatio = 11.9 * GLCk * Math.Sqrt(MolecularWeight)
                GasTLL = -460
                GasTUL = 500
            ' Ratios of 1 and the widest temperature range give the later math some values for an
            ' index outside 0 to 14.
            Case Else
                MsgBox("Error. Please select another gas")
                GLVolRatio = 1
                GLGraRatio = 1
                GLTcrit = 100
                GLPcrit = 1000
                GasTLL = -460
                GasTUL = 500
        End Select
        ' UsePSIG is cleared on every run, so only pressure index 1 sets it. PSIG keeps a factor
        ' of 1 because GLCalculate applies the gauge offset itself.
        UsePSIG = False
        Select Case Me.cbGLPU.SelectedIndex 'Various pressure unit options
            Case 0 'PSIA
                GLPresFac = 1
            Case 1 'PSIG
                GLPresFac = 1
                UsePSIG = True
            Case 2
                ' The other pressure units scale by GLPresFac: GLKConst is divided by it and the
                ' displayed critical pressure is multiplied by it.
                GLPresFac = 0.06894757
            Case 3
                GLPresFac = 6.894757
            Case 4
                GLPresFac = 51.71493
            Case Else
                GLPresFac = 1
        End Select
        ' Each flow unit picks a scale factor, a display format and GLGrav. Indexes 4 to 7 switch
        ' to the gravimetric ratio and 0 to 3 use the volumetric one.
        Select Case Me.cbGLFU.SelectedIndex 'Flow Units
            Case 0 'CFM
                GLGrav = False
                sFrmt = "#####.#"
                UnitTFac = 1
            Case 1
                UnitTFac = 0.03531467
                GLGrav = False
                sFrmt = "#####.##"
            Case 2
                UnitTFac = 61.02374976
                GLGrav = False
                sFrmt = "#####"

            Case 3
                UnitTFac = 1000
                GLGrav = False
                sFrmt = "#####"
            Case 4 'SCFM
                UnitTFac = 1
                sFrmt = "#####.#"
                GLGrav = True
            Case 5
                UnitTFac = 0.0002777777777777778
                GLGrav = True
                sFrmt = "#.#####"
            Case 6
                UnitTFac = 0.007559873333333333
                GLGrav = True
                sFrmt = "0.####"
            Case 7
                UnitTFac = 7.559873333333333
                GLGrav = True
                sFrmt = "0.####"
            Case Else
                UnitTFac = 1
                GLGrav = False
                sFrmt = "#####.#"
        End Select
        If Not GLGrav Then
            ' For example, air with CFM and PSIA gives 1 * 1 * 271 = 271. Air with pressure index
            ' 2 gives 271 / 0.06894757, about 3930.6.
            GLKConst = UnitTFac * (1 / GLPresFac) * GLVolRatio
                'This is our GLKConst for Lohms and Mdot calculations.
        Else
            ' For example, air with SCFM and PSIA gives 1 * 1 * 43.8 = 43.8.
            GLKConst = UnitTFac * (1 / GLPresFac) * GLGraRatio
            'This is our GLKConst for Lohms and Mdot calculations.
        End If
        Me.tbGLK.Text = Format(GLKConst, sFrmt)
        Me.tbGLK.Text = myLohmRnd(GLKConst)
        'Displays a formatted message in the K-Constant Box Below the calculation's answer.
        Me.tbGLPCrit.Text = Format(GLPcrit * GLPresFac, sFrmt)
        Me.lbGLCTUnit.Text = Me.cbGLTUnit.SelectedItem
        ' Indexes 0 and 1 (PSIA and PSIG) both show "psi". Every other unit shows its own list
        ' text.
        If Me.cbGLPU.SelectedIndex <= 1 Then
            Me.lbGLCPUnit.Text = "psi"
        Else
            Me.lbGLCPUnit.Text = Me.cbGLPU.SelectedItem
        End If
        ' Index 1 converts deg F with (F - 32) * 5/9. For example, air's -221 becomes -140.6,
        ' which the "####" format shows as -141.
        If Me.cbGLTUnit.SelectedIndex = 1 Then
            Me.tbGLTCrit.Text = Format(((GLTcrit - 32) * (5 / 9)), "####")
        Else
            Me.tbGLTCrit.Text = Format(GLTcrit, "####")
        End If
        ' The critical point of an added gas is unknown, so its boxes stay blank.
        If Me.cbGLGasSel.SelectedIndex = 14 Then
            Me.tbGLTCrit.Text = ""
            Me.tbGLPCrit.Text = ""
        End If
    End Function
    ''' <summary>
    ''' Relabels the three inputs and the output for the checked mode. It reads GLPresText and
    ''' GLFlowText, so handlers must refresh those before calling it. Lohms carry no unit, so their
    ''' unit label is a single space.
    ''' </summary>
    Function GLUnits()
        'Anytime the users change something about the calculation type, This calculation should be called.
        If rbGLLohms.Checked Then 'This checks if we want to calculate mDot or L-Ohms (TRUE) or Upstream Pressure (FALSE)
            lbGLIn1.Text = "Upstream Pressure"
            lbGLIn2.Text = "Downstream Pressure"
            lbGLIn3.Text = "Flowrate"
            lbGLOut1.Text = "Lohms"
            lbGLIn1U.Text = GLPresText
            lbGLIn2U.Text = GLPresText
            lbGLIn3U.Text = GLFlowText
            lbGLOut1U.Text = " "
        ElseIf rbGLFlow.Checked Then
            lbGLIn1.Text = "Upstream Pressure"
            lbGLIn2.Text = "Downstream Pressure"
            lbGLIn3.Text = "Lohms"
            lbGLOut1.Text = "Flowrate"
            lbGLIn1U.Text = GLPresText
            lbGLIn2U.Text = GLPresText
            lbGLIn3U.Text = " "
            lbGLOut1U.Text = GLFlowText
        ElseIf rbGLUpPres.Checked Then
            lbGLIn1.Text = "Lohms"
            lbGLIn2.Text = "Downstream Pressure"
            lbGLIn3.Text = "Flowrate"
            lbGLOut1.Text = "Upstream Pressure"
            lbGLIn1U.Text = " "
            lbGLIn2U.Text = GLPresText
            lbGLIn3U.Text = GLFlowText
            lbGLOut1U.Text = GLPresText
        End If
        'Basically, this gives the variables text here so that they can be added, Pressure variables
        'need to be either absolute or gauge.
    End Function
#End Region
#Region "Liquid Calc"
    ''' <summary>
    ''' A new fluid clears the result and reruns LLFluidProp. Focus goes back to the combo before
    ''' the index-14 prompt for user-entered properties.
    ''' </summary>
    Private Sub cbLLFluid_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLLFluid.SelectedIndexChanged
        Me.tbLLOut1.Text = ""
        LLFluidProp()
        Me.cbLLFluid.Focus() 'To prevent a warning message down below from locking us into the SG box when we choose something other than user defined.
        If cbLLFluid.SelectedIndex = 14 Then
            MsgBox("Please enter the specific gravity and viscosity of the fluid.")
        End If
    End Sub

    Private Sub cbLLTU_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLLTU.SelectedIndexChanged
        Me.tbLLOut1.Text = ""
    End Sub

    ''' <summary>
    ''' Both unit texts are refreshed on either change before LLUnits relabels the liquid inputs.
    ''' </summary>
    Private Sub cbLLPU_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLLPU.SelectedIndexChanged
        Me.tbLLOut1.Text = ""
        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem
        LLUnits()
    End Sub
    Private Sub cbLLFU_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLLFU.SelectedIndexChanged
        Me.tbLLOut1.Text = ""
        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem
        LLUnits()
    End Sub
    Private Sub tbLLVFac_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLVFac.TextChanged
        Me.tbLLOut1.Text = ""
    End Sub
    ''' <summary>
    ''' CheckedChanged fires both on the button that was checked and on the one that was unchecked,
    ''' so this runs for both.
    ''' </summary>
    Private Sub rbLLLohms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLLLohms.CheckedChanged
        Me.tbLLOut1.Text = ""
        If rbLLLohms.Checked Then
            LLUnits()
        End If
        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem
        LLUnits()
    End Sub
    Private Sub rbLLFlow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLLFlow.CheckedChanged
        Me.tbLLOut1.Text = ""
        If rbLLFlow.Checked Then
            LLUnits()
        End If
        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem
        LLUnits()
    End Sub
    Private Sub rbLLUpPress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLLUpPress.CheckedChanged
        Me.tbLLOut1.Text = ""
        If rbLLUpPress.Checked Then
            LLUnits()
        End If
        LLPresText = cbLLPU.SelectedItem
        LLFlowText = cbLLFU.SelectedItem
        LLUnits()
    End Sub
    Private Sub pbLLHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLLHelp.Click
        Dim newHelpform As New frmLLHelp
        newHelpform.ShowDialog()
    End Sub
    ''' <summary>
    ''' The disclaimer is offered until it is accepted once, and the gas button shares the same
    ''' DiscAcc flag. Cancel closes the form and jumps past the calculation.
    ''' </summary>
    Private Sub pbLLCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLLCalc.Click
        If DiscAcc = False Then 'If the disclaimer hasn't already been accepted then
            Dim q As MsgBoxResult
            ' MessageBox.Show returns a DialogResult that is compared with MsgBoxResult. The OK
            ' and Cancel values of the two enums are equal, so the comparisons hold under Option
            ' Strict Off.
            q = MessageBox.Show("Always verify flow calculations by experiment. The Solravio Company expects the users of this calculator to be responsible for proper design and fabrication of their systems.", "Disclaimer", MessageBoxButtons.OKCancel)
            If q = MsgBoxResult.Ok Then 'If the disclaimer is accepted then
                DiscAcc = True
            End If
            If q = MsgBoxResult.Cancel Then
                Me.Close()
                GoTo LLCalcLblSkipEnd
            End If
        End If
        ' The V-factor warning, if due, appears before the liquid calculation runs.
        VFCheck()
        LLCalculate()
LLCalcLblSkipEnd:
    End Sub
    Private Sub tbLLSG_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLSG.TextChanged
        tbLLOut1.Text = ""
    End Sub
    Private Sub tbLLVC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLVC.TextChanged
        Me.tbLLOut1.Text = ""
    End Sub
    Private Sub tbLLIn1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLIn1.TextChanged
        tbLLOut1.Text = ""
    End Sub
    Private Sub tbLLIn2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLIn2.TextChanged
        tbLLOut1.Text = ""
    End Sub
    Private Sub tbLLIn3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLIn3.TextChanged
        tbLLOut1.Text = ""
    End Sub
    Private Sub tbLLTemp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLLTemp.TextChanged
        tbLLOut1.Text = ""
    End Sub
    ''' <summary>
    ''' VFacWarn limits the warning to one showing while the calculator option is checked. Only
    ''' Form1_Load clears the flag again.
    ''' </summary>
    Private Sub VFCheck()
        If rbLLVFCal.Checked And VFacWarn = False Then
            MsgBox("V-Factor is meant for restrictor calculations.  If you are not calculating a restrictor, the recommended setting is on manual with a value of one.")
            VFacWarn = True
        End If
    End Sub
#End Region
#Region "GL Form junk"
    ''' <summary>
    ''' GLUnits relabels the inputs with the new pressure text, and GLKEvaluation rescales K and the
    ''' critical pressure for it.
    ''' </summary>
    Private Sub cbGLPU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGLPU.SelectedIndexChanged
        'Whenever the user changes pressure units, change the table at the top of the form
        GLPresText = cbGLPU.SelectedItem
        GLFlowText = cbGLFU.SelectedItem
        GLUnits()
        GLKEvaluation()
        Me.tbGLOut1.Text = ""
    End Sub
    Private Sub cbGLGasSel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGLGasSel.SelectedIndexChanged
        'Simply, whenever something to effect the K Constant is changed because we need to re-calculate it
        ' Index 14 is the user-added gas. AddGasPop leaves AddGasCanceled set unless its OK handed
        ' a gas back, and then the list returns to the first gas.
        If cbGLGasSel.SelectedIndex = 14 Then
            ' The dialog is modal, so AddGasCanceled is read only after it closes. Going back to
            ' index 0 raises this handler again, which evaluates gas 0, and Exit Sub prevents a
            ' second evaluation here.
            Dim newGasform As New AddGasPop
            newGasform.ShowDialog()
            If AddGasCanceled Then
                cbGLGasSel.SelectedIndex = 0
                Exit Sub
            End If
        End If
        GLKEvaluation()
        GLUnits()
        Me.tbGLOut1.Text = ""
        lbGLSon.Text = ""

    End Sub
    ''' <summary>
    ''' The flow unit changes UnitTFac and possibly GLGrav, so K must be rebuilt before the labels
    ''' are refreshed.
    ''' </summary>
    Private Sub cbGLFU_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGLFU.SelectedIndexChanged
        GLFlowText = cbGLFU.SelectedItem
        GLKEvaluation()
        GLUnits()
        Me.tbGLOut1.Text = ""
        lbGLSon.Text = ""
    End Sub
    ''' <summary>
    ''' The temperature unit affects only the critical temperature display, so GLUnits is not needed
    ''' here.
    ''' </summary>
    Private Sub cbGLTUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGLTUnit.SelectedIndexChanged
        Me.tbGLOut1.Text = ""
        Me.lbGLSon.Text = ""
        GLKEvaluation()
    End Sub
    ''' <summary>
    ''' The Checked guard makes the relabel run once, for the newly checked button, rather than
    ''' again for the one being unchecked.
    ''' </summary>
    Private Sub rbGLLohms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGLLohms.CheckedChanged
        If rbGLLohms.Checked Then
            GLUnits()
            Me.tbGLOut1.Text = ""
            Me.lbGLSon.Text = ""
        End If
    End Sub
    Private Sub rbGLFlow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGLFlow.CheckedChanged
        If rbGLFlow.Checked Then
            GLUnits()
            Me.tbGLOut1.Text = ""
            Me.lbGLSon.Text = ""
        End If
    End Sub
    Private Sub rbGLUpPress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGLUpPres.CheckedChanged
        If rbGLUpPres.Checked Then
            GLUnits()
            Me.tbGLOut1.Text = ""
            Me.lbGLSon.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Any edit to a gas input clears the answer and the sonic label, so an answer never stays on
    ''' screen next to changed inputs.
    ''' </summary>
    Private Sub tbGLTemp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGLTemp.TextChanged
        Me.tbGLOut1.Text = ""
        Me.lbGLSon.Text = ""
    End Sub
    Private Sub tbGLIn1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGLIn1.TextChanged
        Me.tbGLOut1.Text = ""
        Me.lbGLSon.Text = ""
    End Sub
    Private Sub tbGLIn2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGLIn2.TextChanged
        Me.tbGLOut1.Text = ""
        Me.lbGLSon.Text = ""
    End Sub
    Private Sub tbGLIn3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbGLIn3.TextChanged
        Me.tbGLOut1.Text = ""
        Me.lbGLSon.Text = ""
    End Sub
#End Region
#Region "Button Click Subs"
    ''' <summary>
    ''' Same one-time disclaimer gate as the liquid button. Cancel closes the form instead of
    ''' calculating.
    ''' </summary>
    Private Sub pbGLCAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGLCAL.Click
        If DiscAcc = False Then
            Dim q As MsgBoxResult
            q = MessageBox.Show("Always verify flow calculations by experiment. The Solravio Company expects the users of this calculator to be responsible for proper design and fabrication of their systems.", "Disclaimer", MessageBoxButtons.OKCancel)
            If q = MsgBoxResult.Ok Then
                DiscAcc = True
            End If
            If q = MsgBoxResult.Cancel Then
                Me.Close()
                GoTo GlCalcLblSkipEnd
            End If
        End If
        GLCalculate()
GlCalcLblSkipEnd:
    End Sub
    Private Sub pbGlHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGlHelp.Click
        Dim newHelpform As New frmGLHelp
        newHelpform.ShowDialog()
    End Sub
#End Region
#Region "Form Load Stuff"
    ''' <summary>
    ''' Setting each SelectedIndex raises that combo's change handler. As a result, GLKEvaluation
    ''' and the unit labels are first computed during load, before the text and flag fields below
    ''' are set.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VFacWarn = False
        cbLLPU.SelectedIndex = 0
        cbLLFU.SelectedIndex = 0
        cbLLTU.SelectedIndex = 0
        ' The liquid section starts on fluid index 13.
        cbLLFluid.SelectedIndex = 13

        cbGLGasSel.SelectedIndex = 0

        cbGLPU.SelectedIndex = 0
        cbGLFU.SelectedIndex = 0
        cbGLTUnit.SelectedIndex = 0

        GLPresText = cbGLPU.SelectedItem
        GLFlowText = cbGLFU.SelectedItem

        UsePSIG = False

        LLGrav = False
        DiscAcc = False
        UserFluid = False

        ' The intro form is shown modeless. Dropping the local reference does not close it.
        Dim introForm As New FRMIntro()

        introForm.Show()
        introForm = Nothing
        'These are some global variables that need to be redeclared
        KRatio = 0
        MolecularWeight = 0
        AddGasCanceled = False
    End Sub
    ''' <summary>
    ''' Opens a fresh, modeless copy of the intro form each time the menu item is clicked.
    ''' </summary>
    Private Sub MenuWhyLohms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuWhyLohms.Click
        Dim introForm As New FRMIntro()
        introForm.Show()
        introForm = Nothing
    End Sub
    Private Sub MenuAbt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbt.Click
        Dim aboutForm As New FrmAbout()
        aboutForm.Show()
        aboutForm = Nothing
    End Sub
    ''' <summary>
    ''' Process.Start hands the address to the shell, which opens it with the default handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("www.flowcompany.example")
    End Sub
    ''' <summary>
    ''' The End statement stops the program at once, without the normal closing events of the open
    ''' forms.
    ''' </summary>
    Private Sub miExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExit.Click
        End
    End Sub
#End Region

End Class
