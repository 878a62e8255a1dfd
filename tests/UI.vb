Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' EvbeLio's default form instances belong to the thread that made them, so every test body runs
''' on one thread that keeps a message loop, as the program's own Sub Main does.
''' </summary>
Friend Module UI
    Private marshal As Control
    Private started As Boolean

    Private Sub StartThread()
        Dim ready As New ManualResetEventSlim()
        Dim loopThread As New Thread(Sub()
                                         marshal = New Control()
                                         marshal.CreateControl()
                                         Dim handle As IntPtr = marshal.Handle
                                         ready.Set()
                                         Application.Run()
                                     End Sub)
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.IsBackground = True
        loopThread.Start()
        ready.Wait()
    End Sub

    ''' <summary>Runs body on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(ByVal body As Action)
        SyncLock GetType(UI)
            If marshal Is Nothing Then StartThread()
        End SyncLock
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        marshal.BeginInvoke(New MethodInvoker(Sub()
                                                  Try
                                                      body()
                                                  Catch ex As Exception
                                                      failure = ExceptionDispatchInfo.Capture(ex)
                                                  Finally
                                                      done.Set()
                                                  End Try
                                              End Sub))
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The UI thread did not finish")
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Runs body on the UI thread and answers each modal dialog it opens with the next answer: the
    ''' text or name of a button or option to click, or "file:" and a name for a file dialog (Cancel
    ''' once they run out). Returns the text each dialog showed.
    ''' </summary>
    Public Function Answering(ByVal body As Action, ByVal ParamArray answers() As String) As List(Of String)
        Dim shown As New List(Of String)
        Run(Sub()
                Dim pending As New Queue(Of String)(answers)
                Dim answered As New HashSet(Of Form)
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler timer.Tick, Sub()
                                           Dim dialog As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not answered.Contains(f))
                                           If dialog Is Nothing Then Return
                                           answered.Add(dialog)
                                           Dim text As FieldInfo = dialog.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           shown.Add(If(text Is Nothing, dialog.Text, CStr(text.GetValue(dialog))))
                                           Dim answer As String = If(pending.Count > 0, pending.Dequeue(), "Cancel")
                                           Try
                                               If answer.StartsWith("file:") Then
                                                   ' A file dialog: the name goes in its editable box, then Open or Save.
                                                   FindAll(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer.Substring(5)
                                                   answer = If(FindButton(dialog, "Open") Is Nothing, "Save", "Open")
                                               End If
                                               Dim choice As ButtonBase = FindAll(dialog).OfType(Of ButtonBase).FirstOrDefault(Function(b) b.Name = answer OrElse b.Text.Replace("&", "") = answer)
                                               ' The click is posted, so a dialog it opens meets this timer again. Once it
                                               ' returns, a dialog still open (an option was set, say) takes the next answer.
                                               dialog.BeginInvoke(New MethodInvoker(Sub()
                                                                                        If choice Is Nothing Then
                                                                                            dialog.DialogResult = DialogResult.Cancel
                                                                                        ElseIf TypeOf choice Is RadioButton Then
                                                                                            CType(choice, RadioButton).Checked = True
                                                                                        ElseIf TypeOf choice Is CheckBox Then
                                                                                            CType(choice, CheckBox).Checked = Not CType(choice, CheckBox).Checked
                                                                                        Else
                                                                                            CType(choice, IButtonControl).PerformClick()
                                                                                        End If
                                                                                        answered.Remove(dialog)
                                                                                    End Sub))
                                           Catch ex As Exception
                                               shown.Add("answer failed: " & ex.Message)
                                               dialog.DialogResult = DialogResult.Cancel
                                           End Try
                                       End Sub
                timer.Start()
                Try
                    body()
                Finally
                    timer.Dispose()
                End Try
            End Sub)
        Return shown
    End Function

    Private Function FindAll(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(child) {child}.Concat(FindAll(child)))
    End Function

    Private Function FindButton(ByVal parent As Control, ByVal caption As String) As Button
        Return FindAll(parent).OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = caption)
    End Function

    ''' <summary>The program's default form instances.</summary>
    Public ReadOnly Property Forms() As Global.Evbelio.My.MyProject.MyForms
        Get
            Return Global.Evbelio.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Starts EvbeLio once, as its Sub Main does: the main window's Load runs the trial gate and
    ''' a first run's licence agreement is accepted.
    ''' </summary>
    ''' <summary>The tab captions, the script's file label and the script text right after the start.</summary>
    Public AtStart() As String

    Public Sub StartProgram()
        If started AndAlso Forms.m_mdiEvbelio IsNot Nothing AndAlso Not Forms.m_mdiEvbelio.IsDisposed Then Return
        Answering(Sub()
                      Forms.mdiEvbelio.Show()
                      Dim editor = Forms.frmTextControl
                      If AtStart Is Nothing Then AtStart = editor.tabFiles.TabPages.Cast(Of TabPage).Select(Function(t) t.Text).Concat({editor.lblScriptStatus.Text, editor.richTextScript.Text}).ToArray()
                  End Sub, "Accept")
        started = True
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On... method.</summary>
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        Dim onEvent As MethodInfo = GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing)
        If onEvent Is Nothing Then onEvent = GetType(Form).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance)
        onEvent.Invoke(target, {args})
    End Sub

    ''' <summary>A new empty folder for a test's files.</summary>
    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "evbelio-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function
End Module

Friend Module ProgramState
    ''' <summary>Leaves the three tabs unchanged, as after a save, so no test meets another's question.</summary>
    Public Sub ForgetChanges()
        Global.Evbelio.modMain.inputFileChanged = False
        Global.Evbelio.modMain.scriptFileChanged = False
        Global.Evbelio.modMain.outputFileChanged = False
    End Sub
End Module
