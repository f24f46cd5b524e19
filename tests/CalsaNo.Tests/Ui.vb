<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the program's modal dialogs as a user would: a timer on the test's own thread finds
''' each modal form as it opens, notes its text and hands it the next reply; with none left it
''' presses OK.
''' </summary>
Public Class Answers
    Implements IDisposable
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly Replies As Queue(Of Action(Of Form))
    Private ReadOnly Answered As New HashSet(Of Form)
    Private ReadOnly Waits As New Dictionary(Of Form, Integer)
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Public Sub New(ParamArray replies() As Action(Of Form))
        Me.Replies = New Queue(Of Action(Of Form))(replies)
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible AndAlso Answered.Add(f) Then
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Seen.Add(If(field Is Nothing, f.Text, CStr(field.GetValue(f))))
                ' A reply runs once this tick is over, so that the timer can answer the dialogs it opens.
                Dim reply = If(Replies.Count > 0, Replies.Dequeue(), Sub(d As Form) d.DialogResult = DialogResult.OK)
                f.BeginInvoke(reply, f)
                Return
            ElseIf f.Modal AndAlso f.Visible AndAlso Answered.Contains(f) Then
                ' A reply that did not close its dialog: note it and close it, so no test hangs.
                Waits(f) = If(Waits.ContainsKey(f), Waits(f), 0) + 1
                If Waits(f) = 60 Then
                    Seen.Add("left open: " & f.Text)
                    f.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The answered dialogs are let go of their owners here: under Mono a form that is finalized
    ''' with an owner lays that owner out again from the finalizer thread, which fails once the
    ''' owner is gone.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
        For Each f In Answered
            f.Owner = Nothing
        Next
    End Sub
End Class

Public Module Ui
    Public Const Disclaimer As String = "Always verify flow calculations by experiment. The Solravio Company expects the users of this calculator to be responsible for proper design and fabrication of their systems."
    Public Const VNote As String = "V-Factor is meant for restrictor calculations.  If you are not calculating a restrictor, the recommended setting is on manual with a value of one."

    ''' <summary>A reply that presses a dialog's button by its text.</summary>
    Public Function Press(text As String) As Action(Of Form)
        Return Sub(f)
                   Dim b = AllControls(f).OfType(Of Button)().FirstOrDefault(Function(c) c.Text = text)
                   If b IsNot Nothing Then b.PerformClick() Else f.DialogResult = If(text = "Cancel", DialogResult.Cancel, DialogResult.OK)
               End Sub
    End Function

    Public Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Runs a user's action, answering the dialogs it opens; returns their texts.</summary>
    Public Function Answer(act As Action, ParamArray replies() As Action(Of Form)) As List(Of String)
        Using a As New Answers(replies)
            act()
            Return a.Seen
        End Using
    End Function

    Public Function Click(b As Object, ParamArray replies() As Action(Of Form)) As List(Of String)
        Return Answer(Sub() b.PerformClick(), replies)
    End Function

    ''' <summary>Opens the main window as Main does and closes the intro with its OK.</summary>
    Public Function Open(Optional tab As Integer = 0) As Form1
        Dim main As New Form1()
        main.Show()
        Application.OpenForms.OfType(Of FRMIntro)().Single().pbIntroOK.PerformClick()
        main.TabControl1.SelectedIndex = tab
        Application.DoEvents()
        Return main
    End Function
End Module

''' <summary>Closes whatever windows a test leaves open.</summary>
Public MustInherit Class UiTest
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Class
