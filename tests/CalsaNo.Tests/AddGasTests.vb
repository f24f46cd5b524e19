''' <summary>
''' Tests the dialog that opens when the Gas Lohms gas list is set to index 14. Valid entries make a
''' gas whose K follows molecular weight and k, while bad entries, Cancel or the title-bar close put
''' the list back on Air. Answer runs each selection with its replies queued in order and returns
''' the titles and message texts it saw. The last assertion reads the shared AddGasCanceled field.
''' </summary>
Public Class AddGasTests
    Inherits UiTest

    ''' <summary>A reply that types into Add A Gas and presses one of its buttons.</summary>
    Private Shared Function Typed(mw As String, k As String, button As String) As Action(Of Form)
        Return Sub(f)
                   Dim pop = CType(f, AddGasPop)
                   pop.tbMW.Text = mw
                   pop.tbK.Text = k
                   Press(button)(pop)
               End Sub
    End Function

    <Fact>
    Public Sub Other_AddsAGasThatCalculates()
        Dim main = Open(1)
        Assert.Equal({"Add A Gas"}, Answer(Sub() main.cbGLGasSel.SelectedIndex = 14, Typed("28.96", "1.4", "Okay")))
        ' K matches air's 271 while both critical boxes stay empty, so the 51.5 below equals air's
        ' result for the same inputs.
        Assert.Equal({"Other", " 271", "", ""}, {main.cbGLGasSel.Text, main.tbGLK.Text, main.tbGLTCrit.Text, main.tbGLPCrit.Text})
        main.tbGLIn1.Text = "190"
        main.tbGLIn2.Text = "100"
        main.tbGLIn3.Text = "1000"
        Click(main.pbGLCAL)
        Assert.Equal("51.5", main.tbGLOut1.Text)
        ' k = 1: C(k) is e^-0.5, so K = 2130 * 0.6065 / sqrt(28.96) = 240.
        main.cbGLGasSel.SelectedIndex = 0
        ' Going back to index 0 first is needed: SelectedIndexChanged fires only on a change, so
        ' setting 14 twice would not reopen the dialog.
        Answer(Sub() main.cbGLGasSel.SelectedIndex = 14, Typed("28.96", "1", "Okay"))
        Assert.Equal(" 240", main.tbGLK.Text)
        ' Closing the window with its title-bar button is a cancel, though a gas was added before.
        main.cbGLGasSel.SelectedIndex = 0
        Answer(Sub() main.cbGLGasSel.SelectedIndex = 14, Sub(f) f.Close())
        Assert.Equal("Air", main.cbGLGasSel.Text)
    End Sub

    <Fact>
    Public Sub Checks_AndCancelReturnsToAir()
        Dim main = Open(1)
        Dim pop As AddGasPop = Nothing
        Dim tries = Sub(f As Form)
                        pop = CType(f, AddGasPop)
                        ' Three bad molecular weights, then an empty k and a k just under 1; each
                        ' Okay brings a message box that the timer answers with OK, since no
                        ' replies are left.
                        For Each entry In {({"", "1.4"}), ({"0", "1.4"}), ({"-2", "1.4"}), ({"28.96", ""}), ({"28.96", "0.99"})}
                            Typed(entry(0), entry(1), "Okay")(pop)
                        Next
                        Press("Cancel")(pop)
                    End Sub
        Dim mw = "Please check the value of molecular weight or press cancel to return to Gas Lohms."
        Dim k = "Please check the value of specific heat ratio or press cancel to return to Gas Lohms."
        Assert.Equal({"Add A Gas", mw, mw, mw, k, k}, Answer(Sub() main.cbGLGasSel.SelectedIndex = 14, tries))
        Assert.Equal({"Air", " 271", "-221"}, {main.cbGLGasSel.Text, main.tbGLK.Text, main.tbGLTCrit.Text})
        Assert.True(AddGasCanceled)
    End Sub
End Class
