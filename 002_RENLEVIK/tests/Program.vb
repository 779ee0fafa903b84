Imports System.Threading
Imports Microsoft.Win32

Namespace RENLEVIK.Tests
''' <summary>
''' Drives the program as a user does: every step runs on one UI thread, where the main form, its
''' timers and the controller stand-in live, and waits pump that thread's messages.
''' </summary>
Friend Module Program
    Friend Const Key As String = "HKEY_CURRENT_USER\Software\CyvaLor\CNC Coil Winder Arm"
    Private ReadOnly jobs As New System.Collections.Concurrent.BlockingCollection(Of Action)()
    Private uiThread As Thread
    ''' <summary>The text of each message box answered so far.</summary>
    Friend ReadOnly Boxes As New List(Of String)()
    Private answers As New Queue(Of DialogResult)()

    ''' <summary>Runs body on the UI thread and hands back its failure.</summary>
    Sub Run(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
                                      boxWatcher = New System.Windows.Forms.Timer With {.Interval = 20, .Enabled = True}
                                      For Each job In jobs.GetConsumingEnumerable()
                                          job()
                                      Next
                                  End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            jobs.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.GetType().Name & ": " & failure.Message, failure)
    End Sub

    ''' <summary>Pumps messages until done is true; False after timeoutMs.</summary>
    Function Pump(done As Func(Of Boolean), Optional timeoutMs As Integer = 15000) As Boolean
        Dim clock = Stopwatch.StartNew()
        Do Until done()
            If clock.ElapsedMilliseconds > timeoutMs Then Return False
            Application.DoEvents()
            Thread.Sleep(2)
        Loop
        Return True
    End Function

    ''' <summary>Pumps messages for ms milliseconds.</summary>
    Sub Wait(ms As Integer)
        Pump(Function() False, ms)
    End Sub

    ''' <summary>Clicks a control that has no PerformClick (a text box, label or picture).</summary>
    Sub Click(target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Presses key on the main form, which sees every key first (KeyPreview).</summary>
    Sub Press(key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Main(), New Object() {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Runs a step on the UI thread after ms, while the program waits in a loop of its own (an edit
    ''' box waiting for Return, a window waiting to be closed).
    ''' </summary>
    Sub Later(ms As Integer, stepToRun As Action)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = ms}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   timer.Dispose()
                                   stepToRun()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Runs stepToRun once cond holds, while the program spins in a loop of its own.</summary>
    Sub Once(cond As Func(Of Boolean), stepToRun As Action)
        Later(20, Sub() If cond() Then stepToRun() Else Once(cond, stepToRun))
    End Sub

    ''' <summary>Answers the next file dialog with path; call before the click that opens it.</summary>
    Sub AnswerFile(path As String)
        Later(50, Sub()
                      Dim open = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible)
                      If open Is Nothing Then
                          AnswerFile(path)
                          Return
                      End If
                      Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                      Dim dialog = open.GetType().GetField("owner", flags).GetValue(open)
                      CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = path
                      CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                  End Sub)
    End Sub

    ''' <summary>A new file name in the temporary folder.</summary>
    Function TempFile(extension As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & extension)
    End Function

    ''' <summary>The program's main form (its default instance, as the other windows see it).</summary>
    Function Main() As frmUSB
        Return Global.My.MyProject.Forms.frmUSB
    End Function

    ''' <summary>A private field of the main form.</summary>
    Function Field(name As String) As Object
        Return GetType(frmUSB).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(Main())
    End Function

    ''' <summary>
    ''' Starts the program afresh as `App.exe 1`: new settings, the machine chosen on the chooser,
    ''' the controller stand-in plugged in and its firmware read. settings runs before the start.
    ''' </summary>
    Function Start(Optional settings As Action = Nothing) As frmUSB
        Close()
        Registry.CurrentUser.DeleteSubKeyTree("Software\CyvaLor", False)
        Boxes.Clear()
        answers.Clear()
        If settings IsNot Nothing Then settings()
        Dim form = Main()
        form.Show()
        Assert.True(Pump(Function() CInt(Field("loaded")) = 1), "Form1_Load did not finish")
        If form.ChooseMachine.Visible Then form.Choose200mmMK6.PerformClick()
        Assert.True(Pump(Function() Val(Mid(form.Label77.Text, 49, 3)) >= 2.9), "firmware not read")
        Return form
    End Function

    ''' <summary>Closes the program if it is open.</summary>
    Sub Close()
        For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            open.Close()
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Answers the next message boxes, in order, with the results given (OK when the queue runs
    ''' out); their texts land in Boxes.
    ''' </summary>
    Sub Answer(ParamArray results As DialogResult())
        For Each result In results
            answers.Enqueue(result)
        Next
    End Sub

    Private WithEvents boxWatcher As System.Windows.Forms.Timer

    Private Sub boxWatcher_Tick(sender As Object, e As EventArgs) Handles boxWatcher.Tick
        For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If open.GetType().Name = "MessageBoxForm" AndAlso open.Visible Then
                ' Mono's message box keeps its text in a field of its own.
                Boxes.Add(CStr(open.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(open)))
                open.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.OK)
                Exit For
            End If
        Next
    End Sub
End Module
End Namespace
