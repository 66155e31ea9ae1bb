Imports System.Reflection
Imports System.Threading

''' <summary>
''' Each test starts from default settings and a trial that started today, in a folder of its own;
''' the stored licence state is put back when it ends.
''' </summary>
Public MustInherit Class FormTestBase
    Implements IDisposable

    ''' <summary>
    ''' This is the key DataActions uses, written relative to CurrentUser.
    ''' </summary>
    Private Const TrialKey As String = "Software\" & __AppDataFolder & "\" & __AppDataProductName
    ''' <summary>
    ''' CreateSubKey opens or creates the key, so reading works on a machine that never ran the
    ''' program; field initializers run before the constructor's StartTrial, so this is the value
    ''' found before the test began.
    ''' </summary>
    Private ReadOnly _savedTrial As Object = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(TrialKey).GetValue("Trial")
    Friend ReadOnly Forms As New List(Of Form)
    ''' <summary>
    ''' A random folder name keeps tests from sharing files.
    ''' </summary>
    Protected ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Protected Sub New()
        IO.Directory.CreateDirectory(Folder)
        Settings.Reset()
        StartTrial(0)
    End Sub

    Protected Shared Sub StartTrial(daysAgo As Integer)
        ' Stores a start date daysAgo before today, and CheckCopy then recomputes DL; for example,
        ' 14 days ago gives 15 - 14 = 1.
        RegTrial(Date.Today.AddDays(-daysAgo).ToString("yyyy-MM-dd"))
        CheckCopy()
    End Sub

    Protected Shared Sub ForgetTrial()
        ' Passing False means a missing value is not an error, and the next CheckCopy takes the
        ' first-run path.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(TrialKey).DeleteValue("Trial", False)
    End Sub

    ''' <summary>Shows the main window as the program does, with its own message queue.</summary>
    Friend Function ShowMainForm() As FormMain
        ' With a WindowsFormsSynchronizationContext on the test thread, BackgroundWorker posts
        ' ProgressChanged and RunWorkerCompleted back to this thread, where WaitFor's DoEvents
        ' runs them.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim form As New FormMain()
        Forms.Add(form)
        form.Show()
        Return form
    End Function

    Protected Shared Sub WaitFor(worker As ComponentModel.BackgroundWorker)
        ' The 60-second limit turns a hung worker into a TimeoutException instead of a test that
        ' never ends.
        Dim limit = Date.Now.AddSeconds(60)
        While worker.IsBusy
            If Date.Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        ' Handles messages posted as the worker finished, such as its completion, before the test
        ' asserts.
        Application.DoEvents()
    End Sub

    ''' <summary>Raises a control's event as the user would, through its OnXxx method.</summary>
    Protected Shared Sub Raise(control As Control, method As String, args As EventArgs)
        ' The method is looked up on the control's runtime type, so protected OnXxx members are
        ' found.
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {args})
    End Sub

    Protected Shared Sub Drop(target As Control, ParamArray paths As String())
        Raise(target, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    Protected Function MakeFile(ParamArray parts As String()) As String
        Dim filePath = IO.Path.Combine(Folder, IO.Path.Combine(parts))
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(filePath))
        IO.File.WriteAllText(filePath, "")
        Return filePath
    End Function

    Friend Shared Function Names(form As FormMain) As String()
        Return form.ListViewMain.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form In Forms
            form.Close()
        Next
        ' Puts back the value found at the start, or removes it if there was none.
        If _savedTrial Is Nothing Then ForgetTrial() Else RegTrial(_savedTrial)
        ' Runs after the forms are closed, deleting the test folder and everything in it.
        IO.Directory.Delete(Folder, True)
    End Sub

End Class
