Imports System.Collections.Generic

''' <summary>
''' Drives the program as a user does: the menu from clean settings, the trial dialog, modal
''' dialogs and message boxes. Each Expect waits for its form to be shown (the caller is blocked
''' in ShowDialog or MsgBox meanwhile) and acts on it; the steps are taken in the order given.
''' </summary>
Public Module Harness
    Private ReadOnly Steps As New Queue(Of Timer)
    Private ReadOnly Errors As New List(Of Exception)
    ''' <summary>Closes what a failed step left open, so that the blocked caller returns.</summary>
    Private WithEvents Cleaner As Timer

    ''' <summary>Starts the menu on clean settings, as a first run does, or on those kept.</summary>
    Public Function StartMenu(Optional bCleanSettings As Boolean = True) As frmMain
        For Each f In Application.OpenForms.OfType(Of Form)().ToList()
            f.Close()
        Next
        Try
            If bCleanSettings Then DeleteSetting(g_strAppName)
        Catch ex As ArgumentException
        End Try
        Finish()
        Dim oMain As New frmMain
        oMain.Show()
        Application.DoEvents()
        Return oMain
    End Function

    Public Sub Expect(Of T As Form)(act As Action(Of T))
        Expect(Function(f) TypeOf f Is T, Sub(f) act(CType(f, T)))
    End Sub

    Public Sub Expect(match As Func(Of Form, Boolean), act As Action(Of Form))
        ' Each step ticks on a timer of its own: a timer does not tick again while its own handler
        ' runs, and a step's action may wait in a dialog that a later step answers.
        Dim oTimer As New Timer With {.Interval = 40}
        Dim dSince = Now
        AddHandler oTimer.Tick,
            Sub()
                If Steps.Count = 0 OrElse Steps.Peek() IsNot oTimer Then
                    dSince = Now
                    Return
                End If
                If Now.Subtract(dSince).TotalSeconds > 20 Then
                    Fail(New TimeoutException("No form came for a step"))
                    Return
                End If
                Dim f = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(x) x.Visible AndAlso match(x))
                If f Is Nothing Then Return
                Steps.Dequeue()
                oTimer.Stop()
                Try
                    act(f)
                Catch ex As Exception
                    Fail(ex)
                End Try
            End Sub
        Steps.Enqueue(oTimer)
        oTimer.Start()
    End Sub

    Private Sub Fail(ex As Exception)
        Errors.Add(ex)
        StopSteps()
        Cleaner = New Timer With {.Interval = 40}
        Cleaner.Start()
    End Sub

    Private Sub StopSteps()
        For Each oTimer In Steps
            oTimer.Stop()
        Next
        Steps.Clear()
    End Sub

    Private Sub Cleaner_Tick(sender As Object, e As EventArgs) Handles Cleaner.Tick
        For Each f In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Modal).ToList()
            If f.GetType().Name = "MessageBoxForm" Then f.DialogResult = DialogResult.Yes Else f.Close()
        Next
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
                         Catch ex As Exception
                             Fail(ex)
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
        StopSteps()
        If Cleaner IsNot Nothing Then Cleaner.Stop()
        If Errors.Count > 0 Then
            Dim ex = Errors(0)
            Errors.Clear()
            Throw New Exception("A step failed", ex)
        End If
        Assert.Equal(0, pending)
    End Sub

    ''' <summary>Fails when the program logged an error.</summary>
    Public Sub NoErrorLogged()
        Using r As New IO.StreamReader(New IO.FileStream(g_strLogFilePath, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
            Assert.DoesNotContain("Error in", r.ReadToEnd())
        End Using
    End Sub

    ''' <summary>Answers the next options notice, its text going to seen.</summary>
    Public Sub Notice(seen As List(Of String), Optional bDoNotShow As Boolean = False)
        Expect(Of frmCustomizedOptions)(Sub(c)
                                            seen.Add(c.lbInfo.Text)
                                            c.chkDoNotShow.Checked = bDoNotShow
                                            c.cmdOK.PerformClick()
                                        End Sub)
    End Sub

    ''' <summary>Puts only a folder on the PATH whose xdg-open, when present, writes down the address it opens.</summary>
    Public Function FakeBrowser(bPresent As Boolean) As String
        Dim strDir = IO.Path.Combine(IO.Path.GetTempPath(), "cyberix-browser")
        IO.Directory.CreateDirectory(strDir)
        Dim strOpened = IO.Path.Combine(strDir, "opened.txt")
        Dim strScript = IO.Path.Combine(strDir, "xdg-open")
        IO.File.Delete(strOpened)
        IO.File.Delete(strScript)
        If bPresent Then
            IO.File.WriteAllText(strScript, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & strOpened & """" & vbLf)
            Process.Start("/bin/chmod", "+x " & strScript).WaitForExit()
        End If
        Environment.SetEnvironmentVariable("PATH", strDir)
        Return strOpened
    End Function

    ''' <summary>Runs act with no web browser on the PATH.</summary>
    Public Sub WithoutBrowser(act As Action)
        Dim strPath = Environ("PATH")
        Try
            FakeBrowser(False)
            act()
        Finally
            Environment.SetEnvironmentVariable("PATH", strPath)
        End Try
    End Sub

    ''' <summary>Waits until the file holds text, and returns it.</summary>
    Public Function WaitForText(strFile As String) As String
        Dim dEnd = Now.AddSeconds(5)
        Do Until IO.File.Exists(strFile) AndAlso IO.File.ReadAllText(strFile) <> "" OrElse Now > dEnd
            Pump(50)
        Loop
        Return IO.File.ReadAllText(strFile).Trim()
    End Function

    ''' <summary>Answers the next file dialog of d as a user does: types the file name and clicks Open or Save, or with none clicks Cancel.</summary>
    Public Sub AnswerFileDialog(d As FileDialog, strFile As String)
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Expect(Function(f) f.GetType().Name = "DialogForm",
               Sub(f)
                   If strFile Is Nothing Then
                       CType(GetType(FileDialog).GetField("cancelButton", flags).GetValue(d), Button).PerformClick()
                       Return
                   End If
                   CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(d), ComboBox).Text = strFile
                   CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(d), Button).PerformClick()
               End Sub)
    End Sub

    ''' <summary>Answers the name asked at game over, then closes the high-score table (after adding its names to names).</summary>
    Public Sub ExpectHighScore(name As String, Optional names As List(Of String) = Nothing)
        Expect(Of frmUserName)(Sub(u)
                                   u.txtUserName.Text = name
                                   u.cmdOK.PerformClick()
                               End Sub)
        Expect(Of frmHighScores)(Sub(h)
                                     If names IsNot Nothing Then names.AddRange(h.HighScoreList.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
                                     h.Close()
                                 End Sub)
    End Sub

    ''' <summary>Answers the next round's dialog, adding its message to messages.</summary>
    Public Sub NextRound(messages As List(Of String))
        Expect(Of frmNextRound)(Sub(n)
                                    messages.Add(n.Message)
                                    n.cmdOK.PerformClick()
                                End Sub)
    End Sub

    ''' <summary>A setting the suite saved, "" when there is none.</summary>
    Public Function Setting(section As String, key As String) As String
        Return GetSetting(g_strAppName, section, key, "")
    End Function

    ''' <summary>Lets the program run for ms milliseconds (timers tick, dialogs are answered).</summary>
    Public Sub Pump(ms As Integer)
        Dim dEnd = Now.AddMilliseconds(ms)
        Do While Now < dEnd
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
End Module
