Imports NorveFen

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms: starts the main window on fresh databases, acts on a dialog while
''' it is shown modally, and answers message boxes (Mono's MessageBoxForm), keeping their texts.
''' </summary>
Public Module Ui
    ''' <summary>The texts of the message boxes answered since the last Start.</summary>
    Public Messages As New List(Of String)
    Private Answers As New Queue(Of DialogResult)
    Private Inputs As New Queue(Of String)
    Private Choices As New Queue(Of Action)
    ''' <summary>
    ''' Two timers, since Mono fires no timer again while its Tick runs and acts often open message
    ''' boxes. Start makes both anew on the test's own thread, whose message loop runs them.
    ''' </summary>
    Private WithEvents Ticker As Timer
    Private WithEvents MessageTicker As Timer
    Private Acts As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private Failure As Exception

    Public Function Start() As frmMain
        NewFolder()
        Messages.Clear()
        Answers.Clear()
        Choices.Clear()
        Acts.Clear()
        Failure = Nothing
        Dim f As frmMain = Restart()
        If Ticker IsNot Nothing Then Ticker.Dispose() : MessageTicker.Dispose()
        Ticker = New Timer With {.Interval = 30, .Enabled = True}
        MessageTicker = New Timer With {.Interval = 30, .Enabled = True}
        Return f
    End Function

    ''' <summary>A new main window on the databases of the current folder, as the program starts.</summary>
    Public Function Restart() As frmMain
        Global.NorveFen.My.MyProject.Forms.frmMain = Nothing
        Dim f As frmMain = Global.NorveFen.My.MyProject.Forms.frmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Clicks the row header of frmLoad's row i, which picks that grid.</summary>
    Public Sub PickRow(ByVal d As frmLoad, ByVal i As Integer)
        Dim Row As Rectangle = d.GridDataGridView.GetRowDisplayRectangle(i, False)
        CallPrivate(d.GridDataGridView, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, Row.X + 5, Row.Y + 5, 0))
    End Sub

    ''' <summary>Answers the next message box with r.</summary>
    Public Sub Answer(ByVal r As DialogResult)
        Answers.Enqueue(r)
    End Sub

    ''' <summary>Makes the user's choice, if any, in the next colour or font dialog and answers it with r.</summary>
    Public Sub Choose(ByVal r As DialogResult, Optional ByVal Choice As Action = Nothing)
        Choices.Enqueue(Choice)
        Answers.Enqueue(r)
    End Sub

    ''' <summary>Types s into the next input box (InputBox) and presses OK.</summary>
    Public Sub Input(ByVal s As String)
        Inputs.Enqueue(s)
    End Sub

    ''' <summary>Runs act on the next form of type T to be shown.</summary>
    Public Sub OnDialog(Of T As Form)(ByVal act As Action(Of T))
        Acts.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) act(CType(f, T))))
    End Sub

    ''' <summary>Clicks the main window's toolbar button of that index.</summary>
    Public Sub Click(ByVal f As frmMain, ByVal Index As Integer)
        Failure = Nothing
        f.ToolStrip1.Items("B" & Format(Index, "00")).PerformClick()
        Application.DoEvents()
        If Failure IsNot Nothing Then Throw New Exception("in the dialog", Failure)
    End Sub

    Private Sub MessageTicker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles MessageTicker.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If Not f.IsDisposed AndAlso f.Visible AndAlso f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                f.Close()
                Exit Sub
            End If
            If Not f.IsDisposed AndAlso f.Visible AndAlso f.GetType().Name = "DialogForm" AndAlso Choices.Count > 0 Then
                Dim Choice As Action = Choices.Dequeue()
                If Choice IsNot Nothing Then Choice()
                f.DialogResult = Answers.Dequeue()
                Exit Sub
            End If
            If Not f.IsDisposed AndAlso f.Visible AndAlso f.GetType() Is GetType(Form) AndAlso f.AcceptButton IsNot Nothing AndAlso Inputs.Count > 0 Then
                f.Controls.OfType(Of TextBox)().First().Text = Inputs.Dequeue()
                f.AcceptButton.PerformClick()
                Exit Sub
            End If
        Next
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.IsDisposed OrElse Not f.Visible Then Continue For
            ' After a failed act, the dialogs still shown are closed, so that the test ends.
            If Failure IsNot Nothing AndAlso TypeOf f IsNot frmMain Then f.Close() : Continue For
            Dim i As Integer = Acts.FindIndex(Function(a) a.Key Is f.GetType())
            If i >= 0 Then
                Dim act As Action(Of Form) = Acts(i).Value
                Acts.RemoveAt(i)
                Try
                    act(f)
                Catch ex As Exception
                    Failure = ex
                End Try
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>Clicks the grid on the square (y, x).</summary>
    Public Sub ClickSquare(ByVal f As frmMain, ByVal y As Integer, ByVal x As Integer)
        CallPrivate(f.curGrid, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, x * f.curGrid.SqWidth + 5, y * f.curGrid.SqHeight + 5, 0))
    End Sub

    ''' <summary>Types the letters on the grid as a user does.</summary>
    Public Sub Type(ByVal f As frmMain, ByVal Letters As String)
        For Each c As Char In Letters
            CallPrivate(f.curGrid, "OnKeyPress", New KeyPressEventArgs(c))
        Next
    End Sub

    ''' <summary>Runs a private member of a form, such as an event handler the designer wires.</summary>
    Public Sub CallPrivate(ByVal o As Object, ByVal Name As String, ByVal ParamArray Args() As Object)
        o.GetType().GetMethod(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, Args)
    End Sub
End Module
