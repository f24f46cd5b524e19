''' <summary>
''' Global variables that AddGasPop hands back to Form1 and that Form1_Load resets.
''' </summary>
Module Globals
    Public MolecularWeight As Double
    Public KRatio As Double
    Public AddGasCanceled As Boolean
End Module
