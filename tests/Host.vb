Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' What the tests share: Mono's machine registry and the stand-ins' record in a scratch folder
''' under the test HOME, and the main form driven as a user drives it.
''' </summary>
Public Module Host

    Public ReadOnly Scratch As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "scratch")
    Public ReadOnly ProgramsLog As String = Path.Combine(Scratch, "programs.log")
    ''' <summary>The user's own folder where the store apps' re-registration writes its scripts.</summary>
    Public ReadOnly Scripts As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "UWT")
    Public ReadOnly Balloon As String = "You have successfully applied this fix! A reboot may be required to see changes."

    ''' <summary>The texts of the message boxes shown, answered Yes (or OK) by the tests.</summary>
    Public ReadOnly Messages As New List(Of String)

    Sub New()
        Directory.CreateDirectory(Scratch)
        Directory.SetCurrentDirectory(Scratch)
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(Scratch, "machine-registry"))
        Environment.SetEnvironmentVariable("FIXWIN_STUB_LOG", ProgramsLog)
        ' The update check's download goes to a closed port on this machine.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:9")
        StartUiThread()
    End Sub

    ''' <summary>What the stand-ins for Windows' programs recorded since the last Forget.</summary>
    Public Function Programs() As String
        Return If(File.Exists(ProgramsLog), File.ReadAllText(ProgramsLog), "")
    End Function

    Public Sub Forget()
        File.Delete(ProgramsLog)
        SyncLock Messages
            Messages.Clear()
        End SyncLock
    End Sub

    Public Sub SetValue(root As RegistryKey, keyPath As String, name As String, value As Object)
        Using key As RegistryKey = root.CreateSubKey(keyPath)
            key.SetValue(name, value)
        End Using
    End Sub

    Public Function ValueOf(root As RegistryKey, keyPath As String, name As String) As Object
        Using key As RegistryKey = root.OpenSubKey(keyPath)
            Return If(key Is Nothing, Nothing, key.GetValue(name))
        End Using
    End Function

    ''' <summary>Pumps the thread's messages until the condition holds, for 30 seconds at most.</summary>
    Public Function Eventually(condition As Func(Of Boolean)) As Boolean
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Do Until condition()
            If Date.Now > deadline Then Return False
            Application.DoEvents()
        Loop
        Return True
    End Function

    ''' <summary>
    ''' Runs the steps on the tests' one UI thread, as a WinForms program runs on one, while a
    ''' timer answers every message box Yes (or OK) and keeps its text.
    ''' </summary>
    Public Sub OnUiThread(steps As Action)
        Forget()
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim()
            UiWork.Add(
                Sub()
                    Try
                        Using answerer As New Windows.Forms.Timer With {.Interval = 20}
                            AddHandler answerer.Tick, Sub() AnswerMessageBoxes()
                            answerer.Start()
                            steps()
                        End Using
                        For Each leftover As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                            leftover.Dispose()
                        Next
                        Application.DoEvents()
                    Catch ex As Exception
                        failure = ExceptionDispatchInfo.Capture(ex)
                    Finally
                        done.Set()
                    End Try
                End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private ReadOnly UiWork As New Concurrent.BlockingCollection(Of Action)

    Private Function StartUiThread() As Thread
        Dim ui As New Thread(
            Sub()
                For Each steps As Action In UiWork.GetConsumingEnumerable()
                    steps()
                Next
            End Sub) With {.IsBackground = True}
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Return ui
    End Function

    ''' <summary>Opens the main form, shows the page of the side link and runs the steps; then closes the form.</summary>
    Public Sub AsUser(clickSideLink As Action(Of Main_Form), steps As Action(Of Main_Form))
        OnUiThread(
            Sub()
                Dim form As New Main_Form()
                form.Show()
                clickSideLink(form)
                Application.DoEvents()
                steps(form)
                form.Close()
            End Sub)
    End Sub

    ''' <summary>The one form of the type that this thread shows.</summary>
    Public Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single(Function(f) f.Visible)
    End Function

    ''' <summary>Clicks every button of the page that is not a "?" button, in the page's order.</summary>
    Public Sub ClickEveryFix(page As TabPage)
        CType(page.Parent, TabControl).SelectedTab = page
        For Each fix As Button In page.Controls.OfType(Of Button)().Where(Function(b) b.Text <> "?")
            fix.PerformClick()
        Next
    End Sub

    Private Sub AnswerMessageBoxes()
        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible).ToArray()
            SyncLock Messages
                Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
            End SyncLock
            box.DialogResult = DialogResult.Yes
        Next
    End Sub

End Module
