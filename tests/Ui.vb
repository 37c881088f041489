Imports System.Reflection

' Mono's Windows Forms takes one UI thread at a time: the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps as the program's UI thread: a new thread each time, so each test gets the
''' program's default instances (My.Forms) afresh. A timer closes each modal dialog (message box,
''' folder dialog) that opens on that thread and keeps what it said.
''' </summary>
Friend Module Ui

    ''' <summary>The button that the timer presses in a dialog that is not a message box.</summary>
    Friend DialogAnswer As DialogResult

    ''' <summary>Runs the steps and returns the dialogs they showed, as "caption: text".</summary>
    Function Run(ByVal steps As Action) As List(Of String)
        Dim shown As New List(Of String)
        DialogAnswer = DialogResult.OK
        Dim failure As Exception = Nothing
        Dim worker As New Threading.Thread(
            Sub()
                Dim closer As New Timer With {.Interval = 100}
                AddHandler closer.Tick, Sub() CloseDialogs(shown)
                closer.Start()
                Try
                    steps()
                Catch ex As Exception
                    failure = ex
                End Try
                closer.Stop()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
            End Sub)
        worker.SetApartmentState(Threading.ApartmentState.STA)
        worker.Start()
        If Not worker.Join(30000) Then Throw New TimeoutException("the steps did not end")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        Return shown
    End Function

    Private Sub CloseDialogs(ByVal shown As List(Of String))
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal Then
                Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text Is Nothing Then
                    f.DialogResult = DialogAnswer
                Else
                    shown.Add(f.Text & ": " & CStr(text.GetValue(f)))
                    f.Close()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Starts the main window as the program does (the application framework first, for the
    ''' Windows principal), with its two files in the folder given, holding the lines given.
    ''' </summary>
    Function OpenMain(ByVal folder As String, ByVal list As String(), ByVal history As String()) As Form10
        Dim app = Program.Application
        Dim main = Program.Forms.Form10
        File.WriteAllLines(Path.Combine(folder, "testfile.txt"), list)
        File.WriteAllLines(Path.Combine(folder, "testfile1.txt"), history)
        main.testfile = Path.Combine(folder, "testfile.txt")
        main.testfile1 = Path.Combine(folder, "testfile1.txt")
        main.Show()
        Return main
    End Function

    ''' <summary>Raises a protected On... event method of a control, as Windows would.</summary>
    Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>Calls a handler of the form directly (a trial-gated one, behind the gate).</summary>
    Sub CallHandler(ByVal target As Object, ByVal name As String)
        target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {target, EventArgs.Empty})
    End Sub

    ''' <summary>Waits up to five seconds for a path that a stub makes.</summary>
    Function Appears(ByVal path As String) As Boolean
        For i As Integer = 1 To 50
            If Directory.Exists(path) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ''' <summary>A new empty folder for the test's files.</summary>
    Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "locker-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>The rows of a list as '#'-joined lines, as the program writes them.</summary>
    Function Rows(ByVal view As ListView) As String()
        Return view.Items.Cast(Of ListViewItem).Select(
            Function(r) String.Join("#", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ''' <summary>Selects the row, and clicks it as a user would.</summary>
    Sub ClickRow(ByVal main As Form10, ByVal index As Integer)
        main.ListView1.SelectedItems.Clear()
        main.ListView1.Items(index).Selected = True
        Raise(main.ListView1, "OnClick", EventArgs.Empty)
    End Sub

End Module
