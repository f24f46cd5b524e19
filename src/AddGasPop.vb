''' <summary>
''' Collects a gas's molecular weight and specific heat ratio, stores them in MolecularWeight and
''' KRatio, and uses AddGasCanceled to report whether they were accepted. Load sets the flag. OK
''' clears it and closes only after both entries pass their checks. Cancel sets it, zeroes both
''' values and closes.
''' </summary>
Public Class AddGasPop

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub pbAGOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAGOK.Click
        Dim inKRatio As Double
        Dim inMW As Double

        If tbMW.Text <> "" Then
            ' Val reads only the leading number, so non-numeric text becomes 0 and fails the check
            ' below, while "28x" is accepted as 28.
            inMW = Val(tbMW.Text)
        Else
            MsgBox("Please check the value of molecular weight or press cancel to return to Gas Lohms.")
            Exit Sub
        End If

        If inMW <= 0 Then
            MsgBox("Please check the value of molecular weight or press cancel to return to Gas Lohms.")
            Exit Sub
        End If

        If tbK.Text <> "" Then
            inKRatio = Val(tbK.Text)
        Else
            MsgBox("Please check the value of specific heat ratio or press cancel to return to Gas Lohms.")
            Exit Sub
        End If

        ' A ratio of exactly 1 passes, and text that Val reads as 0 fails here too.
        If inKRatio < 1 Then
            MsgBox("Please check the value of specific heat ratio or press cancel to return to Gas Lohms.")
            Exit Sub
        End If

        MolecularWeight = inMW
        KRatio = inKRatio
        AddGasCanceled = False
        Me.Close()

    End Sub

    Private Sub pbAGCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAGCancel.Click
        AddGasCanceled = True
        MolecularWeight = 0
        KRatio = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Set on every opening, so that closing the window any way but OK counts as a cancel; a
    ''' successful OK sets it back to False.
    ''' </summary>
    Private Sub AddGasPop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddGasCanceled = True
    End Sub
End Class
