Option Explicit On 
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region "Gas/liquid Specific Subroutines"
#Region "LL Subroutines"
    ''' <summary>
    ''' Returns the factor that turns the selected flow unit into the units of the equations. It
    ''' also sets LLGrav, which picks the gravity form for the last two units. 100 ml/min gives 100
    ''' * 0.0002641721 = 0.0264.
    ''' </summary>
    Public Function LLFlowMul(ByVal SpecGrav As Double) As Double
        'Reads the combo box for the flow
        'and G&L part of the screen and
        'returns a multiplier to make local
        'flows into gpm or klb/hr.
        'Also sets local variable LLFlowText which can be used for the
        'flow label on the screen.
        'Also sets gravity variable to use correct equation
        Dim Multiplier As Object
        ' With no selection (-1) no case matches. Multiplier then stays Nothing, CDbl turns it
        ' into 0, and LLGrav keeps its previous value.
        Select Case Me.cbLLFU.SelectedIndex
            Case 0     'gpm
                Multiplier = 1
                LLGrav = False
            Case 1     'L/min
                Multiplier = 0.2641721
                LLGrav = False
            Case 2     'ml/min
                Multiplier = 0.0002641721
                LLGrav = False
            Case 3     'in^3/min
                Multiplier = 0.004329
                LLGrav = False
            Case 4     'PPH
                Multiplier = 1
                LLGrav = True
            Case 5     'gm/min
                Multiplier = 0.1321003963
                LLGrav = True
        End Select
        'Set label for combo box selection in global variable
        LLFlowText = CStr(Me.cbLLFU.SelectedItem)
        LLFlowMul = CDbl(Multiplier)
    End Function

    ''' <summary>
    ''' Returns the entered temperature in deg F. 300 Kelvin gives (300 - 273) * 1.8 + 32 = 80.6.
    ''' </summary>
    Public Function LLTempConvert(ByVal TempIn As Double) As Double
        'Takes the temperature from the box and converts them to deg F
        Dim TempF As Object
        Select Case Me.cbLLTU.SelectedIndex
            Case 0     'F
                TempF = TempIn
            Case 1     'C
                TempF = TempIn * 1.8 + 32
            Case 2     'Rankine
                TempF = TempIn - 460
            Case 3     'Kelvin
                TempF = (TempIn - 273) * 1.8 + 32
            Case Else
                MsgBox("Error Converting temperature.  Assuming deg F.", MsgBoxStyle.OkOnly)
                TempF = TempIn
        End Select
        LLTempConvert = CDbl(TempF)
    End Function

    ''' <summary>
    ''' Returns the factor that turns the selected pressure unit into psi. 2 bar gives 29.00754.
    ''' </summary>
    Public Function LLPresMul() As Double
        'Reads the combo box for type pressure
        'Returns a multiplier to make local pressures into psi
        'Also sets local variable LLPresText to hold the text of the selection
        Dim Multiplier As Object
        Select Case Me.cbLLPU.SelectedIndex
            Case 0      'psi
                Multiplier = 1
            Case 1      'bar
                Multiplier = 14.50377
            Case 2      'kPa
                Multiplier = 0.1450377
            Case 3      'kp/cm2
                Multiplier = 14.22334
        End Select
        'Make label for combo box selection in global variable
        LLPresText = CStr(Me.cbLLPU.SelectedItem)
        LLPresMul = CDbl(Multiplier)
    End Function

    ''' <summary>
    ''' The unit labels come from LLPresText and LLFlowText. LLPresMul and LLFlowMul must have run
    ''' first for the labels to match the combo boxes.
    ''' </summary>
    Public Function LLUnits()
        'Checks which radio button is selected and changes the input
        'and output labels to give the correct units
        If Me.rbLLLohms.Checked Then
            Me.lbLLIn1.Text = "Upstream Pressure"
            Me.lbLLIn2.Text = "Downstream Pressure"
            Me.lbLLIn3.Text = "Flow rate"
            Me.lbLLOut1.Text = "Lohms"
            Me.lbLLIn1U.Text = LLPresText
            Me.lbLLIn2U.Text = LLPresText
            Me.lbLLIn3U.Text = LLFlowText
            Me.lbLLOut1U.Text = " "
        ElseIf Me.rbLLFlow.Checked Then
            Me.lbLLIn1.Text = "Upstream Pressure"
            Me.lbLLIn2.Text = "Downstream Pressure"
            Me.lbLLIn3.Text = "Lohms"
            Me.lbLLOut1.Text = "Flow rate"
            Me.lbLLIn1U.Text = LLPresText
            Me.lbLLIn2U.Text = LLPresText
            Me.lbLLIn3U.Text = " "
            Me.lbLLOut1U.Text = LLFlowText
        ElseIf Me.rbLLUpPress.Checked Then
            Me.lbLLIn1.Text = "Lohms"
            Me.lbLLIn2.Text = "Downstream Pressure"
            Me.lbLLIn3.Text = "Flow rate"
            Me.lbLLOut1.Text = "Upstream Pressure"
            Me.lbLLIn1U.Text = " "
            Me.lbLLIn2U.Text = LLPresText
            Me.lbLLIn3U.Text = LLFlowText
            Me.lbLLOut1U.Text = LLPresText
        End If
    End Function

    Public Function LLCalculate()
        'Does the calculation for the gas/liquid calculator
        Dim TempF As Double                 'Temp in F, Flow as normal flow,
        Dim DiffPres As Double              'Pressure difference between up and down stream.
        Dim UpPres As Double                'Upstream perssure
        Dim DownPres As Double              'Downstream pressure
        Dim Flow As Double                  'Flow rate in gpm or klb/hr
        Dim TempDouble As Double            'Used as a temp double.
        Dim VFact As Double                 'Holds the V-factor.
        Dim Lohms As Double                 'Holds the Lohms number
        Dim LLSpecGrav As Double            'Holds the specific gravity
        Dim CalcError As Boolean            'Set when an error stops the calculation.
        ' Must run first. It sets LiqTLL and LiqTUL, used by the range checks just below, and SGM,
        ' SGB, VISCM and VISCB, used by the property correlations.
        LLFluidProp()   'Sets global variables SGM, SGB, VISCM, VISCB and UserFluid.
        ' CDbl throws on empty or non-numeric text, so such a temperature is refused first. The Val
        ' calls used for the other boxes read such text as 0 instead.
        If Not IsNumeric(Me.tbLLTemp.Text) Then
            MsgBox("Please check that all boxes are filled in correctly.", MsgBoxStyle.OkOnly)
            Exit Function
        End If
        TempF = LLTempConvert(CDbl(Me.tbLLTemp.Text))
        Dim TempWarning As String
        If TempF < LiqTLL Then
            TempWarning = "Warning! Temperature may not be less than " & Str(LiqTLL) & " deg F."
            MsgBox(TempWarning, MsgBoxStyle.OkOnly)
            CalcError = True
        End If
        If TempF > LiqTUL Then
            TempWarning = "Warning! Temperature may not be greater than " & Str(LiqTUL) & " deg F."
            MsgBox(TempWarning, MsgBoxStyle.OkOnly)
            CalcError = True
        End If
        'Do specific gravity
        If CalcError <> True Then
            Dim LLArnoldvis As Double  'Viscosity as used in Arnold for the viscosity factor.
            If UserFluid = True Then
                TempDouble = Val(Me.tbLLSG.Text)
                If TempDouble <= 0 Then
                    MsgBox("Please check the value for specific gravity.  It has to be greater than zero.")
                    Exit Function
                Else
                    LLSpecGrav = TempDouble
                End If
                TempDouble = Val(Me.tbLLVC.Text)
                If TempDouble <= 0 Then
                    MsgBox("Please check the value for viscosity.  It has to be greater than zero.")
                    Exit Function
                Else
                    LLArnoldvis = TempDouble
                End If
            Else
                LLArnoldvis = LLViscCalc(TempF, SGM, SGB, VISCM, VISCB)
                LLSpecGrav = LLSGCalc(TempF, SGM, SGB)
                Me.tbLLSG.Text = Format(LLSpecGrav, "0.00")
                ' The viscosity display changes format with size, switching to scientific notation
                ' from 100000.
                If LLArnoldvis < 100 Then
                    Me.tbLLVC.Text = Format(LLArnoldvis, "#0.0")
                ElseIf LLArnoldvis >= 100 And LLArnoldvis < 100000 Then
                    Me.tbLLVC.Text = Format(LLArnoldvis, "####")
                Else
                    Me.tbLLVC.Text = Format(LLArnoldvis, "0.0e+0")
                End If
            End If
            'Multiply as appropriate under this line.
            If CalcError = False Then
                Dim LLFlowMult As Double    'Flow multiplier to give either gpm or klb/hr
                Dim PresMult As Double      'Pressure multiplier to give psi.
                ' LLFlowMul also sets LLGrav and LLFlowText, so it has to run before LLGrav is
                ' tested below.
                LLFlowMult = LLFlowMul(LLSpecGrav)   'Multiplier to make flows into gpm or klb/hr.
                PresMult = LLPresMul()      'Mult to make pres into psig absolute.
                'Check that everything has been filled in.'
                If Me.tbLLIn1.Text = "" Or Me.tbLLIn2.Text = "" Or Me.tbLLIn3.Text = "" Then
                    MsgBox("Please check that all boxes are filled in correctly.", MsgBoxStyle.OkOnly)
                    CalcError = True
                End If
                'Check that upstream pressure is greater than downstream
                If (Me.rbLLLohms.Checked Or Me.rbLLFlow.Checked) _
                    AndAlso Val(Me.tbLLIn1.Text) <= Val(Me.tbLLIn2.Text) Then
                    MsgBox("Upstream pressure should be greater than the downstream pressure.")
                    CalcError = True
                End If
                'Perform the calculations and display the answer.
                If CalcError = False Then
                    If Me.rbLLLohms.Checked = True Then     'Lohms calculated.
                        UpPres = Val(Me.tbLLIn1.Text) * PresMult
                        DownPres = Val(Me.tbLLIn2.Text) * PresMult
                        DiffPres = UpPres - DownPres
                        Flow = Val(Me.tbLLIn3.Text) * LLFlowMult
                        If Me.rbLLVFCal.Checked = True Then 'Calcluate V-Factor
                            VFact = LLVFactCalc(DiffPres, LLArnoldvis)
                            ' Values under 0.995 get three decimals, so that 0.996 shows as 0.996
                            ' rather than 1.00.
                            If VFact < 0.995 Then
                                Me.tbLLVFac.Text = Format(VFact, "0.000")
                            Else
                                Me.tbLLVFac.Text = Format(VFact, "0.00")
                            End If
                        ElseIf Me.rbLLVFME.Checked Then
                            VFact = Val(Me.tbLLVFac.Text)
                        Else
                            MsgBox("Please select V-Factor determination method.")
                            Exit Function
                        End If
                        If LLGrav = False Then 'Use standard form
                            ' Lohms = 20 * V / Flow * sqrt(dP / SG). With 25 psi, SG 1, V 1 and 10
                            ' gpm this gives 10 Lohms. The gravity form multiplies by SG under the
                            ' root instead of dividing.
                            Lohms = 20 * VFact / Flow * Math.Sqrt(DiffPres / LLSpecGrav)
                        Else                   'Use gravity form
                            Lohms = 10000 * VFact / Flow * Math.Sqrt(DiffPres * LLSpecGrav)
                        End If
                        If isRid(myLohmRnd(Lohms)) Then
                            MsgBox("The answer is very large.  Please try using different units.", MsgBoxStyle.OkOnly)
                        Else
                            Me.tbLLOut1.Text = myLohmRnd(Lohms)
                        End If
                    ElseIf Me.rbLLFlow.Checked = True Then  'Calculate flow
                        UpPres = Val(Me.tbLLIn1.Text) * PresMult
                        DownPres = Val(Me.tbLLIn2.Text) * PresMult
                        DiffPres = UpPres - DownPres
                        Lohms = Val(Me.tbLLIn3.Text)
                        If Me.rbLLVFCal.Checked = True Then 'Calcluate V-Factor
                            VFact = LLVFactCalc(DiffPres, LLArnoldvis)
                            If VFact < 0.995 Then
                                Me.tbLLVFac.Text = Format(VFact, "0.000")
                            Else
                                Me.tbLLVFac.Text = Format(VFact, "0.00")
                            End If
                        ElseIf Me.rbLLVFME.Checked = True Then
                            VFact = Val(Me.tbLLVFac.Text)
                        Else
                            MsgBox("Please select V-Factor determination method.")
                            Exit Function
                        End If
                        If LLGrav = False Then 'Use standard form
                            ' Same equation solved for flow, then divided by LLFlowMult to return
                            ' to the selected unit. 10 Lohms at 25 psi, SG 1 and V 1 gives 10 gpm.
                            Flow = 20 * VFact / Lohms * Math.Sqrt(DiffPres / LLSpecGrav) / LLFlowMult
                        Else                    'Use gravity form
                            Flow = 10000 * VFact / Lohms * Math.Sqrt(DiffPres * LLSpecGrav) / LLFlowMult
                        End If
                        If isRid(myLohmRnd(Flow)) Then
                            MsgBox("The number is very large.  Please try using different units.", MsgBoxStyle.OkOnly)
                        Else
                            Me.tbLLOut1.Text = myLohmRnd(Flow)
                        End If
                    Else    'Calculate upstream pressure.
                        Lohms = Val(Me.tbLLIn1.Text)
                        DownPres = Val(Me.tbLLIn2.Text) * PresMult
                        Flow = Val(Me.tbLLIn3.Text) * LLFlowMult
                        Dim ITerr As Boolean
                        Dim DPrTest As Double
                        Dim IterLoop As Integer
                        If Me.rbLLVFME.Checked = True Then
                            VFact = Val(Me.tbLLVFac.Text)
                            If LLGrav = False Then 'Use standard form
                                ' Inverse of the Lohms equation: DiffPres = SG * (Flow * Lohms /
                                ' (20 * V))^2. 10 gpm through 10 Lohms with V = 1 and SG = 1 gives
                                ' 25 psi.
                                DiffPres = LLSpecGrav * (Flow ^ 2) * (Lohms ^ 2) / (20 * VFact) ^ 2
                            Else                    'Use gravity form
                                DiffPres = ((Flow ^ 2) * (Lohms ^ 2)) / (LLSpecGrav * (10000 * VFact) ^ 2)
                            End If
                        Else
                            ' The V-factor depends on the pressure drop and the drop depends on
                            ' the V-factor, so this iterates from a 25 psid guess. Each pass
                            ' averages the new and old estimate. It stops when they agree within
                            ' 0.5 % or after 501 passes.
                            DPrTest = 25
                            IterLoop = 0
                            ITerr = False
                            Do
                                VFact = LLVFactCalc(DPrTest, LLArnoldvis)
                                ' LLVFactCalc returns 0 when it cannot solve. The loop still
                                ' finishes this pass, and ITerr then ends it.
                                If VFact = 0 Or VFact <= Double.NegativeInfinity Then
                                    ITerr = True
                                    CalcError = True
                                End If
                                If LLGrav = False Then 'Use standard form
                                    DiffPres = LLSpecGrav * (Flow ^ 2) * (Lohms ^ 2) / (20 * VFact) ^ 2
                                Else                    'Use gravity form
                                    DiffPres = ((Flow ^ 2) * (Lohms ^ 2)) / (LLSpecGrav * (10000 * VFact) ^ 2)
                                End If
                                If Math.Abs(DiffPres - DPrTest) / DPrTest < 0.005 Then
                                    ITerr = True
                                Else
                                    DPrTest = (DiffPres + DPrTest) / 2
                                    IterLoop = IterLoop + 1
                                End If
                            Loop Until IterLoop > 500 Or ITerr = True
                            If CalcError = True Then
                                MsgBox("Error calculating V-Factor.  Please manually enter it.", MsgBoxStyle.OkOnly)
                            End If
                        End If
                        If CalcError = True Then
                            Exit Function
                        Else
                            If VFact < 0.995 Then
                                Me.tbLLVFac.Text = Format(VFact, "0.000")
                            Else
                                Me.tbLLVFac.Text = Format(VFact, "0.00")
                            End If
                            ' Upstream is the downstream pressure plus the solved drop, converted
                            ' back to the selected pressure unit.
                            UpPres = (DiffPres + DownPres) / PresMult
                            Me.tbLLOut1.Text = ""
                            If isRid(myLohmRnd(UpPres)) Then
                                MsgBox("The number is very large.  Please try using different units.", MsgBoxStyle.OkOnly)
                            Else
                                Me.tbLLOut1.Text = myLohmRnd(UpPres)
                            End If
                        End If
                    End If
                    ' Reached only after the input checks above have passed.
                    LLCalcPressed = True    'Tells if calculate button has been pressed.
                End If
            End If
        End If
    End Function

    Public Function LLVFactCalc(ByVal DifPres As Double, ByVal Visc As Double) As Double
        '*****************************************************************
        'This code calculate the V-factor given the pressure
        'difference and viscosity in ctsk.
        '1.  V-factor is an array of constants to be solved here.
        '    It corresponds to Table 4-4 in Arnold's book.
        '2.  This code picks out the pressures in the list which
        '    bracket the current pressure drop, then it solves.
        '3.  Solving is done using log log interpolation.
        '4.  Upper and lower bracketing pressures are kept in
        '    UpperP, LowerP.
        '5.  The rows of the lower and upper bracketing curves are in LowerRow, UpperRow.
        '6.  FindVFact is the preliminary value of V-Factor - it gets
        '    iterated back into another equation to find the final value.
        '*****************************************************************
        Dim LowerRow, UpperRow As Integer
        Dim VFact(9, 6) As Double
        Dim FindVFact, FindVFactOrig As Double
        Dim PressInt As Double
        Dim UpperP, LowerP As Double
        VFact = New Double(,) _
            {{0, 0, 0, 0, 0, 0, 0}, _
             {0, 6.6802, -0.97476, -2.5775 * 10 ^ -2, 1.1544 * 10 ^ -2, -2.0641 * 10 ^ -3, 1.262 * 10 ^ -4}, _
             {0, 6.6798, -0.44405, -1.4964 * 10 ^ -2, -1.867 * 10 ^ -2, 3.2405 * 10 ^ -3, -1.5647 * 10 ^ -4}, _
             {0, 6.6806, 4.83 * 10 ^ -3, -6.8629 * 10 ^ -2, 1.7883 * 10 ^ -2, -2.8777 * 10 ^ -3, 1.1789 * 10 ^ -4}, _
             {0, 6.6733, 0.10842, -0.102215, 2.5495 * 10 ^ -2, -3.0102 * 10 ^ -3, 9.526 * 10 ^ -5}, _
             {0, 6.6803, -3.021 * 10 ^ -2, 3.8716 * 10 ^ -2, -1.3942 * 10 ^ -2, 1.6841 * 10 ^ -3, -8.899 * 10 ^ -5}, _
             {0, 6.6812, -2.773 * 10 ^ -2, 3.081 * 10 ^ -2, -1.0607 * 10 ^ -2, 1.3744 * 10 ^ -3, -7.451 * 10 ^ -5}, _
             {0, 6.6796, 9.46 * 10 ^ -3, -1.1159 * 10 ^ -2, 4.276 * 10 ^ -3, -5.999 * 10 ^ -4, 2.057 * 10 ^ -5}, _
             {0, 6.6799, -1.04 * 10 ^ -3, 2.643 * 10 ^ -3, -1.58 * 10 ^ -3, 3.366 * 10 ^ -4, -2.338 * 10 ^ -5}, _
             {0, 6.68, 0, 0, 0, 0, 0}}
        'VFact for long radius ells =====
        FindVFact = 0
        ' Below 0.1 psid LowerRow stays 0, interpolation is skipped and 0 is returned. Callers treat
        ' a V-factor of 0 as a failure.
        If DifPres < 0.1 Then
            MsgBox("Warning!  Pressure difference cannot be below 0.1 psid to calculate V-Factor.")
        ElseIf DifPres < 1 Then
            UpperP = 1
            LowerP = 0.1
            LowerRow = 1
        ElseIf DifPres < 6 Then
            UpperP = 6
            LowerP = 1
            LowerRow = 2
        ElseIf DifPres < 25 Then
            UpperP = 25
            LowerP = 6
            LowerRow = 3
        ElseIf DifPres < 100 Then
            UpperP = 100
            LowerP = 25
            LowerRow = 4
        ElseIf DifPres < 400 Then
            UpperP = 400
            LowerP = 100
            LowerRow = 5
        ElseIf DifPres < 1000 Then
            UpperP = 1000
            LowerP = 400
            LowerRow = 6
        ElseIf DifPres < 3000 Then
            UpperP = 3000
            LowerP = 1000
            LowerRow = 7
        ElseIf DifPres <= 10000 Then
            UpperP = 10000
            LowerP = 3000
            LowerRow = 8
        ElseIf DifPres > 10000 Then
            FindVFact = 1                   'If flow is laminar ignore
        Else
            MsgBox("Error Calculating V-Factor!")
        End If
        If LowerRow <> 0 Then
            UpperRow = LowerRow + 1
            ' PressInt is 3.35 * log10(Visc), so Visc = 10 gives 3.35. Visc must be above zero:
            ' zero gives negative infinity and a negative value gives NaN.
            PressInt = (3.35 / Math.Log(10)) * (Math.Log(Visc) - Math.Log(1)) 'Log10=logn/log10
            Dim FindVFact3, FindVFact4 As Double
            ' Row LowerRow is the curve at LowerP and row UpperRow the curve at UpperP, because the
            ' interpolation below returns FindVFact3 when DifPres equals LowerP. Rows 1 to 9
            ' therefore belong to 0.1, 1, 6, 25, 100, 400, 1000, 3000 and 10000 psid. Row 9 must
            ' exist because UpperRow can reach 9. Row 0 is never read.
            FindVFact3 = VFact(LowerRow, 1) + VFact(LowerRow, 2) * PressInt + VFact(LowerRow, 3) * (PressInt ^ 2) + VFact(LowerRow, 4) * (PressInt ^ 3) + VFact(LowerRow, 5) * (PressInt ^ 4) + VFact(LowerRow, 6) * (PressInt ^ 5)
            FindVFact4 = VFact(UpperRow, 1) + VFact(UpperRow, 2) * PressInt + VFact(UpperRow, 3) * (PressInt ^ 2) + VFact(UpperRow, 4) * (PressInt ^ 3) + VFact(UpperRow, 5) * (PressInt ^ 4) + VFact(UpperRow, 6) * (PressInt ^ 5)
            ' A negative curve value would make the logarithms below undefined, so the function
            ' then returns 0.
            If FindVFact3 < 0 Or FindVFact4 < 0 Then
                MsgBox("Pressure drop is too low for stated viscosity.")
            Else
                ' Log-log interpolation between the two bracketing curves. At 10 psid in the 6 to
                ' 25 bracket, ln(10/6)/ln(25/6) = 0.358 of the way from FindVFact3 to FindVFact4
                ' on a log scale.
                FindVFactOrig = Math.Exp(Math.Log(FindVFact3) + (Math.Log(DifPres / LowerP) / Math.Log(UpperP / LowerP) * Math.Log(FindVFact4 / FindVFact3)))
                ' This equals 0.01 * 10^(FindVFactOrig / 3.34), so a curve value of 6.68 gives
                ' exactly 1. The constant terms are all near 6.68, so at PressInt = 0 every row
                ' gives about 1.
                FindVFact = Math.Exp(((FindVFactOrig / 3.34) * (Math.Log(10))) + (Math.Log(0.01)))
                ' The result never exceeds 1. A viscosity at or below 1, or a drop above 10000,
                ' always gives exactly 1.
                If FindVFact > 1 Then FindVFact = 1
                If DifPres > 10000 Then FindVFact = 1
                If Visc <= 1 Then FindVFact = 1
                If FindVFact <= Double.NegativeInfinity Then
                    MsgBox("Error calculating V-Factor.  Please enter it manually.")
                End If
            End If
        End If
        Return FindVFact
    End Function

    ''' <summary>
    ''' Sets the globals SGM, SGB, VISCM, VISCB, LiqTLL, LiqTUL and UserFluid from the fluid list.
    ''' The list order must match these case numbers.
    ''' </summary>
    Public Function LLFluidProp()
        'Takes the combo box selection of fluid and returns specific gravity and mass
        'and viscosity conversion constants (m and b) for the fluid
        Me.tbLLSG.Focus()
        ' Both property boxes are locked first, and only the Other case unlocks them for typed
        ' values.
        Me.tbLLSG.ReadOnly = True
        Me.tbLLVC.Focus()
        Me.tbLLVC.ReadOnly = True
        UserFluid = False   'User has not selected 'other'.
        Dim fSGM, fSGB, fVISCB, fVISCM As Double
        Select Case Me.cbLLFluid.SelectedIndex
            Case 0   'Gas Oil
                fSGM = 0.363
                fSGB = 16.73
                fVISCM = 0.963
                fVISCB = 8.95
                LiqTUL = 400
                LiqTLL = -65
            Case 1   'No.2 Fuel
                fSGM = 0.208
                fSGB = 4.24
                fVISCM = 0.786
                fVISCB = 7.75
                LiqTUL = 400
                LiqTLL = -65
            Case 2   'Kerosene
                fSGM = 0.1577
                fSGB = 2.64
                fVISCM = 0.766
                fVISCB = 5.58
                LiqTUL = 400
                LiqTLL = -65
            Case 3   'Gasoline
                fSGM = 0.1552
                fSGB = 3.65
                fVISCM = 0.496
                fVISCB = 8.59
                LiqTUL = 400
                LiqTLL = -65
            Case 4   'Jet A
                fSGM = 0.1552
                fSGB = 3.65
                fVISCM = 0.679
                fVISCB = 9.53
                LiqTUL = 400
                LiqTLL = -65
            Case 5   'JP-4
                fSGM = 0.156
                fSGB = 4.52
                fVISCM = 0.679
                fVISCB = 9.53
                LiqTUL = 400
                LiqTLL = -65
            Case 6   'No.6 Fuel
                fSGM = 0.1797
                fSGB = 5.43
                fVISCM = 0.698
                fVISCB = 10.18
                LiqTUL = 400
                LiqTLL = -65
            Case 7   'Distillate
                fSGM = 0.1501
                fSGB = 2.83
                fVISCM = 0.792
                fVISCB = 5.36
                LiqTUL = 400
                LiqTLL = -65
            Case 8   'Crude (Mid East)
                fSGM = 0.1292
                fSGB = 3.41
                fVISCM = 0.795
                fVISCB = 6.95
                LiqTUL = 400
                LiqTLL = -65
            Case 9   'Lubricating Oil
                fSGM = 0.208
                fSGB = 4.24
                fVISCM = 0.745
                fVISCB = 10.6
                LiqTUL = 400
                LiqTLL = -65
            Case 10  'Pentane (C5H12)
                fSGM = 0.1817
                fSGB = 5.2
                fVISCM = 0.222
                fVISCB = 8.7
                LiqTUL = 400
                LiqTLL = -65
            Case 11  'Benzene C6H6
                fSGM = 0.273
                fSGB = 5.75
                fVISCM = 0.565
                fVISCB = 8.72
                LiqTUL = 400
                LiqTLL = -65
            Case 12  'Toluene
                fSGM = 0.1751
                fSGB = 6.27
                fVISCM = 0.565
                fVISCB = 8.72
                LiqTUL = 400
                LiqTLL = -65
            ' LLSGCalc also tests index 13 for water, so moving this entry means changing it there
            ' too.
            Case 13  'Water
                fSGM = 0.0446
                fSGB = 4.99
                fVISCM = 1.355
                fVISCB = 7.71
                LiqTUL = 400
                LiqTLL = 32
            ' All coefficients stay 0 for Other. LLCalculate then reads specific gravity and
            ' viscosity from the boxes instead of the correlations.
            Case 14  'Other
                fSGM = 0
                fSGB = 0
                fVISCM = 0
                fVISCB = 0
                Me.tbLLSG.Focus()
                Me.tbLLSG.ReadOnly = False
                Me.tbLLVC.Focus()
                Me.tbLLVC.ReadOnly = False
                UserFluid = True
                LiqTUL = 10000
                ' Just above absolute zero, which is -459.67 deg F.
                LiqTLL = -451
            Case Else
                fSGM = 0
                fSGB = 0
                fVISCM = 0
                fVISCB = 0
                MsgBox("Error in reading fluid properties", MsgBoxStyle.OkOnly)
                LiqTUL = 400
                LiqTLL = -65
        End Select
        SGM = fSGM
        SGB = fSGB
        VISCM = fVISCM
        VISCB = fVISCB
    End Function

    ''' <summary>
    ''' Parameters are untyped, so the arithmetic here is late-bound on Object. VisF is a
    ''' sixth-order polynomial of temperature in deg F, mapped through the fluid's line VisX = VISCB
    ''' - VISCM * VisF. Water at 0 F gives 7.71 - 1.355 * 2.6891 = 4.066.
    ''' </summary>
    Public Function LLViscCalc(ByVal TempInF, ByVal SGM, ByVal SGB, ByVal VISCM, ByVal VISCB) As Double
        'Takes the temperature inputs and the slope, y-intercept of the
        'viscosity 1/t graph and returns viscosity
        'under this line.
        '*****************************************************************************
        'The next section calculates the Arnold viscosity.
        Dim ArnVisc As Double
        Dim VisF As Double
        VisF = CDbl(2.6891 + (0.030137 * TempInF) - (4.2002 * 10 ^ -5) * (TempInF ^ 2) + _
            (4.5334 * 10 ^ -8) * (TempInF ^ 3) + (3.2119 * 10 ^ -10) * (TempInF ^ 4) - _
            (1.4052 * 10 ^ -12) * (TempInF ^ 5) + (1.5921 * 10 ^ -15) * (TempInF ^ 6))
        Dim VisX As Double
        VisX = CDbl(-1 * VISCM * VisF + VISCB)
        Dim Vis As Double
        Vis = (-4.0487 * 10 ^ -3) + (1.1884 * VisX) - (7.0371 * 10 ^ -2) * (VisX ^ 2) - _
            (3.7764 * 10 ^ -3) * (VisX ^ 3) + (2.823 * 10 ^ -3) * (VisX ^ 4) - _
            (2.6832 * 10 ^ -4) * (VisX ^ 5) + (7.8624 * 10 ^ -6) * (VisX ^ 6)
        ' Viscosity grows as a double exponential of Vis, so small changes in Vis move it a lot.
        ArnVisc = (2.7426 ^ (10 ^ (Vis / 9))) / 4.571
        'End Using new correlation for visc.
        LLViscCalc = ArnVisc
    End Function

    Public Function LLSGCalc(ByVal TempInF, ByVal SGM, ByVal SGB) As Double
        'Takes the temperature inputs and the slope, y-intercept of the specific
        'gravity vs. temperature graph and returns specific gravity
        'under this line.
        '*****************************************************************************
        Dim TempOnChart As Double
        ' A chart coordinate from deg F: 60 F gives (140 / 20) * 0.603 = 4.221.
        TempOnChart = CDbl(((TempInF + 80) / 20) * 0.603)
        Dim SpGr As Double
        ' SGM and SGB are passed ByVal, so these water overrides stay local. Between 4 and 6.02
        ' the values from LLFluidProp are used.
        If Me.cbLLFluid.SelectedIndex = 13 Then
            If TempOnChart < 4 Then
                SGM = -0.0462
                SGB = 4.63
            ElseIf TempOnChart > 6.02 Then
                SGM = 0.1392
                SGB = 5.56
            End If
        End If
        SpGr = CDbl(-1 * SGM * TempOnChart + SGB) 'y=mx+b
        ' Maps the chart reading to specific gravity. For water at 60 F: 4.99 - 0.0446 * 4.221 =
        ' 4.802, then 0.6 + 4.802 / 0.6 * 0.05 = 1.000.
        SpGr = 0.6 + ((SpGr / 0.6) * 0.05)
        If Me.cbLLFluid.SelectedIndex = 13 Then
            ' For water this overrides the line: 55 F and below is fixed at 1.001, and anything
            ' between 55 and 65 F at exactly 1.
            If TempInF <= 55 Then
                SpGr = 1.001
            ElseIf TempInF > 55 And TempInF < 65 Then
                SpGr = 1
            End If
        End If
        LLSGCalc = SpGr
    End Function
#End Region
#Region "GL Subroutines"
    ''' <summary>
    ''' A ratio of 1.9 or more selects the sonic equation. With Double values a DownPres of 0 gives
    ''' an infinite ratio, which counts as sonic. If the division throws, the message is shown, the
    ''' label is left as it was and False is returned.
    ''' </summary>
    Public Function IsSonic(ByVal UpPres, ByVal DownPres) As Boolean
        'Asks if the pressure ratio is at least 1.9, if it is, returns true,
        'if it isn't returns false.  Also sets the lbGLSon.text to flag whether
        'sonic or subsonic
        Try
            Dim PressVal As Object
            PressVal = UpPres / DownPres
            If PressVal >= 1.9 Then
                IsSonic = True
                Me.lbGLSon.Text = "Using sonic equation"
            Else
                IsSonic = False
                Me.lbGLSon.Text = "Using subsonic equation"
            End If
        Catch ex As Exception
            MsgBox("Check pressure values and try again.", MsgBoxStyle.OkOnly)
        End Try
        Exit Function
    End Function

    Public Function glTempF() As Decimal
        'If user is not using Fahrenheit the temp. is converted to Fahrenheit.
        'This is needed to calculate the temperature correction factor.
        Dim TempF As Object
        'Convert to Fahrenheit (since GTN figures use F)
        If Me.cbGLTUnit.SelectedIndex = 1 Then
            ' Only index 1 is converted from Celsius; every other index is taken as deg F. 20 C
            ' gives 68 F. CDec throws on non-numeric text, which GLCalculate refuses before this.
            TempF = CDbl(Me.tbGLTemp.Text) * 1.8 + 32 'convert C to F
        Else
            TempF = Me.tbGLTemp.Text
        End If
        glTempF = CDec(TempF)
        Exit Function
    End Function

    ''' <summary>
    ''' Correction is sqrt(530 / (T + 460)), so 70 F gives 1 and 100 F gives sqrt(530 / 560) =
    ''' 0.973. At or below -460 F it shows a message and returns 1.
    ''' </summary>
    Public Function GLTCFCalc(ByVal temperature As Decimal) As Decimal
        'Take a temperature in F and calculates the temp correction factor.
        If temperature + 460 <= 0 Then
            MsgBox("Please check the temperature.  It's a little low.", MsgBoxStyle.OkOnly)
            GLTCFCalc = 1
            Exit Function
        End If
        GLTCFCalc = CDec(Math.Sqrt(530 / (temperature + 460)))
        Exit Function
    End Function

    ''' <summary>
    ''' One equation gives flow when passed Lohms and Lohms when passed flow, because the unknown
    ''' sits in the divisor. Sonic is k * Ft * UpPres / X. Subsonic is 2 * k * Ft * sqrt((UpPres -
    ''' DownPres) * DownPres) / X. At a ratio of 2 the two agree: 200 and 100 give 200 * k * Ft / X
    ''' for both.
    ''' </summary>
    Public Function GasLohmsFlow(ByVal k, ByVal Ft, ByVal UpPres, ByVal DownPres, ByVal FlowOrLohms, ByVal SON) As Decimal
        Try
            If SON = True Then
                GasLohmsFlow = CDec((k * Ft * UpPres) / (FlowOrLohms))
            Else
                Dim dp As Double
                dp = UpPres - DownPres
                GasLohmsFlow = CDec(2 * k * Ft * Math.Sqrt(dp * DownPres) / FlowOrLohms)
            End If
        Catch ex As Exception
            MsgBox("Error calculating sonic equation.  Check all numbers and try again.", MsgBoxStyle.OkOnly)
            ' Any failure returns 0. This includes CDec of an infinite result when FlowOrLohms is
            ' 0 with Double inputs.
            GasLohmsFlow = 0
            Exit Function
        End Try
    End Function
#End Region
#End Region
End Class
