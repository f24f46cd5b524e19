Imports System.Drawing
Imports System.Drawing.Printing

Public Class PrintTests
    Inherits UiTest

    ''' <summary>
    ''' Renders the previewed document's pages, notes how many there are and the lowest row that
    ''' has ink on the first, and closes the preview.
    ''' </summary>
    Private Shared Function Preview(pages As List(Of Integer)) As Action(Of Form)
        Return Sub(f)
                   Dim doc = CType(f, PrintPreviewDialog).Document
                   ' A PreviewPrintController draws each page into an image instead of sending it
                   ' to a printer, and GetPreviewPageInfo returns one entry per page.
                   Dim controller As New PreviewPrintController()
                   doc.PrintController = controller
                   doc.Print()
                   Dim info = controller.GetPreviewPageInfo()
                   Dim page = CType(info(0).Image, Bitmap)
                   Dim lowest = 0
                   ' Rows are scanned from the bottom up, every second column; a pixel under half
                   ' brightness counts as ink, and the first inked row found stops the scan.
                   For y = page.Height - 1 To 0 Step -1
                       For x = 0 To page.Width - 1 Step 2
                           If page.GetPixel(x, y).GetBrightness() < 0.5 Then lowest = y
                       Next
                       If lowest > 0 Then Exit For
                   Next
                   pages.Add(info.Length)
                   ' Kept in thousandths of the page height, so the depths of different tabs
                   ' compare directly.
                   pages.Add(lowest * 1000 \ page.Height)
                   ' Cancel closes the preview so that Click returns.
                   f.DialogResult = DialogResult.Cancel
               End Sub
    End Function

    <Fact>
    Public Sub PrintPreview_DrawsTheReportOfTheTabShown()
        Dim pages As New List(Of Integer)
        Dim main = Open()
        For index = 0 To 2
            main.TabControl1.SelectedIndex = index
            ' Single confirms that the preview is the only dialog opened.
            Assert.Single(Click(main.miPrintPre, Preview(pages)))
        Next
        ' One page each. The liquid report has nine rows under its heading, the gas report six and
        ' the contact sheet none, so each ends higher up the page than the one before.
        Assert.Equal({1, 1, 1}, {pages(0), pages(2), pages(4)})
        ' pages alternates page count and ink depth for each tab; the whole list is shown if the
        ' check fails.
        Assert.True(pages(1) > pages(3) AndAlso pages(3) > pages(5) AndAlso pages(5) > 0, String.Join(",", pages))
    End Sub

    <Fact>
    Public Sub Print_SendsAJobToThePrinter()
        Dim main = Open(2)
        Dim before = Jobs()
        Assert.Single(Click(main.miPrint, Press("OK")))
        Dim waited = 0
        ' Polls up to 100 times at 100 ms, about ten seconds, for the job count to change.
        Do While Jobs() = before AndAlso waited < 100
            Threading.Thread.Sleep(100)
            waited += 1
        Loop
        Assert.Equal(before + 1, Jobs())
    End Sub

    Private Shared Function Jobs() As Integer
        ' lpstat -W all -o lists completed jobs as well as pending ones, one per line, so the
        ' count still rises if the job finishes before polling.
        Dim lpstat = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = lpstat.StandardOutput.ReadToEnd()
        lpstat.WaitForExit()
        Return text.Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    <Fact>
    Public Sub SalesLink_OpensTheWebSite()
        ' GetTempFileName creates the file empty, so any text in it comes from opening the link.
        Dim log = IO.Path.GetTempFileName()
        Environment.SetEnvironmentVariable("BROWSER_STANDIN_LOG", log)
        Dim main = Open(2)
        Dim link = main.LinkLabel1
        ' OnLinkClicked is protected, so it is called by reflection with the first link, raising
        ' LinkClicked as a user's click would.
        link.GetType().GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
        Dim waited = 0
        Do While IO.File.ReadAllText(log) = "" AndAlso waited < 100
            Threading.Thread.Sleep(100)
            waited += 1
        Loop
        ' Opening the link must write exactly one line.
        Assert.Equal("Opening www.flowcompany.example" & ControlChars.Lf, IO.File.ReadAllText(log))
    End Sub
End Class
