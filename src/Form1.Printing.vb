' Draws a one-page report for the selected tab and sends it to a preview window or a printer, and
' provides two number helpers. Each menu click builds a new PrintDocument and attaches one of
' three page handlers, chosen by TabControl1.SelectedIndex: liquid results, gas results or fixed
' contact text. The result handlers read the form's controls when the page is drawn, so the page
' shows whatever the form holds at that moment. myLohmRnd turns a number into text with a
' precision set by its size, and isRid compares a numeric string with 100,000,000.
Option Strict Off
Option Explicit On 
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays the page out in two columns, captions at x=100 and values at x=350. Header lines sit at
    ''' fixed y positions 100, 130 and 150, and data rows start at y=220 and step down by YPosIncrem
    ''' (20), so the nine rows land at 220 through 380. ev.HasMorePages is never set, so printing
    ''' ends after this page.
    ''' </summary>
    Private Sub PrintTextLL(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim CalcFor, MyText As String
        Dim CurXPos As Integer = 100
        Dim CurYPos As Integer = 100
        Dim YPosIncrem As Integer = 20

        ' If neither of the first two buttons is checked, including when none is checked, the page
        ' reports Upstream Pressure.
        If rbLLLohms.Checked Then
            CalcFor = "Lohms"
        ElseIf rbLLFlow.Checked Then
            CalcFor = "Flow"
        Else
            CalcFor = "Upstream Pressure"
        End If

        MyText = "Northwind Fluidics Lohm Calculator"
        ev.Graphics.DrawString(MyText, New Font("Arial", 16), Brushes.Black, CurXPos, CurYPos)
        CurYPos = 130

        MyText = "Liquid Lohms"
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)
        CurYPos = 150

        MyText = "Calculating for " + CalcFor
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = 220

        MyText = "Selected Liquid"
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        ' With Option Strict Off, SelectedItem, an Object, is converted to String here without a
        ' cast.
        MyText = cbLLFluid.SelectedItem
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = "Temperature"
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbLLTemp.Text + " " + cbLLTU.SelectedItem
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = "V-Factor"
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbLLVFac.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = "Specific Gravity"
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbLLSG.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = "Viscosity"
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbLLVC.Text + " cS"
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        ' The last four rows take both caption and unit from labels on the form rather than fixed
        ' text, so their names follow whatever those labels currently show.
        MyText = lbLLIn1.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbLLIn1.Text + " " + lbLLIn1U.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = lbLLIn2.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbLLIn2.Text + " " + lbLLIn2U.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = lbLLIn3.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbLLIn3.Text + " " + lbLLIn3U.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = lbLLOut1.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbLLOut1.Text + " " + lbLLOut1U.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        ' The extra 10 units beyond the normal row step put the notice at y=410 and the timestamp
        ' 15 lower at 425.
        CurYPos = CurYPos + 30

        MyText = "Always verify flow calculations by experiment."
        ev.Graphics.DrawString(MyText, New Font("Arial", 10), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + 15

        ' The & operator converts Date.Now to text with the current culture's date and time
        ' format, so the stamp's layout depends on machine settings.
        MyText = "Report generated " & Date.Now
        ev.Graphics.DrawString(MyText, New Font("Arial", 10), Brushes.Black, CurXPos, CurYPos)

    End Sub

    ''' <summary>
    ''' Uses the same column layout as PrintTextLL, with one more header line, the lbGLSon caption
    ''' at y=170. It has six data rows instead of nine: gas, temperature, three inputs and the
    ''' output at y=220 to 320, then the notice at 350 and the timestamp at 365.
    ''' </summary>
    Private Sub PrintTextGL(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim CalcFor, MyText As String
        Dim CurXPos As Integer = 100
        Dim CurYPos As Integer = 100
        Dim YPosIncrem As Integer = 20

        ' As on the liquid page, if neither of the first two buttons is checked, the page reports
        ' Upstream Pressure.
        If rbGLLohms.Checked Then
            CalcFor = "Lohms"
        ElseIf rbGLFlow.Checked Then
            CalcFor = "Flow"
        Else
            CalcFor = "Upstream Pressure"
        End If

        MyText = "Northwind Fluidics Lohm Calculator"
        ev.Graphics.DrawString(MyText, New Font("Arial", 16), Brushes.Black, CurXPos, CurYPos)
        CurYPos = 130

        MyText = "Gas Lohms"
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)
        CurYPos = 150

        MyText = "Calculating for " + CalcFor
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)
        CurYPos = 170

        ' Printed in the 14-point header font; y then jumps to 220 regardless, leaving 50 units
        ' before the data rows.
        MyText = lbGLSon.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)

        CurXPos = 100
        CurYPos = 220

        MyText = "Selected Gas"
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = cbGLGasSel.SelectedItem
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = "Temperature"
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbGLTemp.Text + " " + cbGLTUnit.SelectedItem
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = lbGLIn1.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbGLIn1.Text + " " + lbGLIn1U.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = lbGLIn2.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbGLIn2.Text + " " + lbGLIn2U.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = lbGLIn3.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbGLIn3.Text + " " + lbGLIn3U.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + YPosIncrem

        MyText = lbGLOut1.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 350
        MyText = tbGLOut1.Text + " " + lbGLOut1U.Text
        ev.Graphics.DrawString(MyText, New Font("Arial", 12), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + 30

        MyText = "Always verify flow calculations by experiment."
        ev.Graphics.DrawString(MyText, New Font("Arial", 10), Brushes.Black, CurXPos, CurYPos)
        CurXPos = 100
        CurYPos = CurYPos + 15

        MyText = "Report generated " & Date.Now
        ev.Graphics.DrawString(MyText, New Font("Arial", 10), Brushes.Black, CurXPos, CurYPos)

    End Sub


    ''' <summary>
    ''' Draws only fixed text and reads no controls, so its output never depends on form state. The
    ''' lines fall at y=100, 130, 150, 180, 200 and 230, and the extra 10 units after the second and
    ''' fourth lines split the text into address, phone and web groups.
    ''' </summary>
    Private Sub PrintTextSales(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim MyText As String
        Dim CurXPos As Integer = 100
        Dim CurYPos As Integer = 100
        Dim YPosIncrem As Integer = 20

        MyText = "Northwind Fluidics"
        ev.Graphics.DrawString(MyText, New Font("Arial", 16), Brushes.Black, CurXPos, CurYPos)
        CurYPos = 130

        MyText = "100 Example Road, PO Box 100"
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)
        CurYPos = CurYPos + YPosIncrem

        MyText = "Exampletown, ST 00000"
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)
        CurYPos = CurYPos + (YPosIncrem + 10)

        MyText = "Tel: 800 555 0100"
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)
        CurYPos = CurYPos + YPosIncrem

        MyText = "Tel: 555 555 0101"
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)
        CurYPos = CurYPos + (YPosIncrem + 10)

        MyText = "www.northwind-fluidics.example"
        ev.Graphics.DrawString(MyText, New Font("Arial", 14), Brushes.Black, CurXPos, CurYPos)

    End Sub

    ''' <summary>
    ''' Handles only tab indexes 0, 1 and 2, mapping them to the liquid, gas and contact pages; any
    ''' other tab does nothing. Because each click makes a new PrintDocument, each document carries
    ''' exactly one PrintPage handler, so repeated previews do not draw the page twice.
    ''' </summary>
    Private Sub miPrintPre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrintPre.Click

        Dim myDoc As Printing.PrintDocument = New Printing.PrintDocument

        Select Case TabControl1.SelectedIndex
            Case 0
                PrintPreviewDialog.Document = myDoc
                ' The handler must be attached before ShowDialog, because the preview raises
                ' PrintPage while it builds its pages.
                AddHandler myDoc.PrintPage, AddressOf PrintTextLL
                PrintPreviewDialog.WindowState = FormWindowState.Maximized
                PrintPreviewDialog.ShowDialog()
            Case 1
                PrintPreviewDialog.Document = myDoc
                AddHandler myDoc.PrintPage, AddressOf PrintTextGL
                PrintPreviewDialog.WindowState = FormWindowState.Maximized
                PrintPreviewDialog.ShowDialog()
            Case 2
                PrintPreviewDialog.Document = myDoc
                AddHandler myDoc.PrintPage, AddressOf PrintTextSales
                PrintPreviewDialog.WindowState = FormWindowState.Maximized
                PrintPreviewDialog.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same tab mapping as miPrintPre_Click. Assigning myDoc to PrintDialog1 makes the
    ''' printer and settings chosen in the dialog apply to it. The handler is attached, and Print
    ''' called, only after the user confirms with OK, so a cancelled dialog prints nothing.
    ''' </summary>
    Private Sub miPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPrint.Click
        Dim myDoc As Printing.PrintDocument = New Printing.PrintDocument

        Select Case TabControl1.SelectedIndex
            Case 0
                PrintDialog1.Document = myDoc
                If PrintDialog1.ShowDialog = DialogResult.OK Then
                    AddHandler myDoc.PrintPage, AddressOf PrintTextLL
                    myDoc.Print()
                End If
            Case 1
                PrintDialog1.Document = myDoc
                If PrintDialog1.ShowDialog = DialogResult.OK Then
                    AddHandler myDoc.PrintPage, AddressOf PrintTextGL
                    myDoc.Print()
                End If
            Case 2
                PrintDialog1.Document = myDoc
                If PrintDialog1.ShowDialog = DialogResult.OK Then
                    AddHandler myDoc.PrintPage, AddressOf PrintTextSales
                    myDoc.Print()
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Both exit handlers close this form the same way.
    ''' </summary>
    Private Sub pbGLExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbGLExit.Click
        Close()
    End Sub

    Private Sub pbLLExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbLLExit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Picks the rounding position from the magnitude, so values from 0.0001 up to just below
    ''' 1,000,000,000 keep three significant figures, padded with zeros. For 12,345 it rounds 123.45
    ''' to 123 and appends "00", giving " 12300". Math.Round rounds halves to even, so 12,250 gives
    ''' 122.5, then 122, then " 12200". Str puts a leading space before non-negative numbers, so
    ''' results from the Str branches start with a space and results from the Format branches do
    ''' not.
    ''' </summary>
    Private Function myLohmRnd(ByVal incNum As Double) As String
        Dim MyTemp As Double
        Dim MyRndStr As String
        'Determines what digits are needed to be significant and
        'sends back result as string

        If incNum >= 1000000000 Then
            ' From one billion up the value is only rounded to a whole number, so every digit is
            ' kept rather than three.
            MyTemp = System.Math.Round(incNum, 0)
            MyRndStr = Str(MyTemp)
        ElseIf incNum >= 100000000 Then
            MyTemp = System.Math.Round(incNum / 1000000, 0)
            MyRndStr = Str(MyTemp) + "000000"
        ElseIf incNum >= 10000000 Then
            MyTemp = System.Math.Round(incNum / 100000, 0)
            MyRndStr = Str(MyTemp) + "00000"
        ElseIf incNum >= 1000000 Then
            MyTemp = System.Math.Round(incNum / 10000, 0)
            MyRndStr = Str(MyTemp) + "0000"
        ElseIf incNum >= 100000 Then
            MyTemp = System.Math.Round(incNum / 1000, 0)
            MyRndStr = Str(MyTemp) + "000"
        ElseIf incNum >= 10000 Then
            MyTemp = System.Math.Round(incNum / 100, 0)
            MyRndStr = Str(MyTemp) + "00"
        ElseIf incNum >= 1000 Then
            ' A value just under a boundary can round up into the next decade: 9,999.6 gives
            ' Round(999.96)=1000 and then " 10000".
            MyTemp = System.Math.Round(incNum / 10, 0)
            MyRndStr = Str(MyTemp) + "0"
        ElseIf incNum >= 100 Then
            MyTemp = System.Math.Round(incNum, 0)
            MyRndStr = Str(MyTemp)
        ElseIf incNum >= 10 Then
            MyTemp = System.Math.Round(incNum, 1)
            MyRndStr = Format(MyTemp, "#0.0")
        ElseIf incNum >= 1 Then
            MyTemp = System.Math.Round(incNum, 2)
            MyRndStr = Format(MyTemp, "0.00")
        ElseIf incNum >= 0.1 Then
            MyTemp = System.Math.Round(incNum, 3)
            MyRndStr = Format(MyTemp, "0.000")
        ElseIf incNum >= 0.01 Then
            MyTemp = System.Math.Round(incNum, 4)
            MyRndStr = Format(MyTemp, "0.0000")
        ElseIf incNum >= 0.001 Then
            MyTemp = System.Math.Round(incNum, 5)
            MyRndStr = Format(MyTemp, "0.00000")
        ElseIf incNum >= 0.0001 Then
            MyTemp = System.Math.Round(incNum, 6)
            MyRndStr = Format(MyTemp, "0.000000")
        Else
            ' Negative values and anything below 0.0001 end up here and get seven decimals from
            ' Format alone, with no Math.Round step first.
            MyRndStr = Format(incNum, "0.0000000")
        End If

        myLohmRnd = MyRndStr
        Exit Function

    End Function

    Private Function isRid(ByVal incStr As String) As Boolean
        ' Returns True for more than 100,000,000

        isRid = False
        ' Val ignores blanks, including the leading space that myLohmRnd's Str branches add, and
        ' reads the leading number. Empty or non-numeric text gives 0 and so False, and exactly
        ' 100,000,000 also gives False because the test is strict.
        Dim lohmNum As Double = Val(incStr)
        If lohmNum > 100000000 Then isRid = True


    End Function

End Class
