Imports System.Collections.Generic

''' <summary>
''' Drives the program as a user does: the menu from clean settings, the trial dialog, modal
''' dialogs and message boxes. Each Expect waits for its form to be shown (the caller is blocked
''' in ShowDialog or MsgBox meanwhile) and acts on it; the steps are taken in the order given.
''' </summary>
Public Module Harness
    Private ReadOnly Steps As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private ReadOnly Errors As New List(Of Exception)
    Private WithEvents Ticker As New Timer With {.Interval = 40}
    Private dWaitingSince As Date = Date.MaxValue

    ''' <summary>Starts the menu on clean settings, as a first run does.</summary>
    Public Function StartMenu() As frmMain
        For Each f In Application.OpenForms.OfType(Of Form)().ToList()
            f.Close()
        Next
        Try
            DeleteSetting(g_strAppName)
        Catch ex As ArgumentException
        End Try
        Steps.Clear()
        Errors.Clear()
        Dim oMain As New frmMain
        oMain.Show()
        Application.DoEvents()
        Return oMain
    End Function

    Public Sub Expect(Of T As Form)(act As Action(Of T))
        Expect(Function(f) TypeOf f Is T, Sub(f) act(CType(f, T)))
    End Sub

    Public Sub Expect(match As Func(Of Form, Boolean), act As Action(Of Form))
        If Steps.Count = 0 Then dWaitingSince = Now
        Steps.Enqueue(New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(match, act))
        Ticker.Start()
    End Sub

    ''' <summary>Answers the next message box and adds its text to seen.</summary>
    Public Sub ExpectMessage(answer As DialogResult, Optional seen As List(Of String) = Nothing)
        Expect(Function(f) f.GetType().Name = "MessageBoxForm",
               Sub(f)
                   If seen IsNot Nothing Then seen.Add(MessageText(f))
                   f.DialogResult = answer
               End Sub)
    End Sub

    ''' <summary>The message shown by a message box form.</summary>
    Public Function MessageText(f As Form) As String
        Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return CStr(fld.GetValue(f))
    End Function

    ''' <summary>Opens a game from the menu through Play Trial and runs play on it, then closes it.</summary>
    Public Sub PlayTrial(Of T As Form)(oMain As frmMain, menuButton As Button, play As Action(Of T))
        Expect(Of frmRegistration)(Sub(r) r.cmdPlayTrial.PerformClick())
        Expect(Of T)(Sub(g)
                         Try
                             play(g)
                         Finally
                             If g.Visible Then g.Close()
                         End Try
                     End Sub)
        menuButton.PerformClick()
        Finish()
    End Sub

    ''' <summary>Fails the test when a step raised an error or an expected form never came.</summary>
    Public Sub Finish()
        Dim pending = Steps.Count
        Steps.Clear()
        If Errors.Count > 0 Then
            Dim ex = Errors(0)
            Errors.Clear()
            Throw New Exception("A step failed", ex)
        End If
        Assert.Equal(0, pending)
    End Sub

    ''' <summary>Lets the program run for ms milliseconds (timers tick, dialogs are answered).</summary>
    Public Sub Pump(ms As Integer)
        Dim dEnd = Now.AddMilliseconds(ms)
        Do While Now < dEnd
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        If Steps.Count = 0 Then
            ' A test that gave up: close what is left open, so that the blocked caller returns.
            If Errors.OfType(Of TimeoutException).Any() Then
                For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
                    If f.GetType().Name = "MessageBoxForm" Then f.DialogResult = DialogResult.Yes Else f.Close()
                Next
            End If
            Return
        End If
        If Now.Subtract(dWaitingSince).TotalSeconds > 20 Then
            Errors.Add(New TimeoutException("No form for step " & Steps.Count))
            Steps.Clear()
            Return
        End If
        Dim oStep = Steps.Peek()
        For Each f In Application.OpenForms.OfType(Of Form)().ToList()
            If f.Visible AndAlso oStep.Key(f) Then
                Steps.Dequeue()
                dWaitingSince = Now
                Try
                    oStep.Value.Invoke(f)
                Catch ex As Exception
                    Errors.Add(ex)
                End Try
                dWaitingSince = Now
                Return
            End If
        Next
    End Sub
End Module
