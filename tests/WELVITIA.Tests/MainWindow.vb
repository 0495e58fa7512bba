Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens frmMain as WELVITIA.exe does, answers the modal boxes it raises, and reaches its private
''' handlers by name. Each test runs in a process of its own started from this folder, so that
''' Application.StartupPath is the folder that holds WELVITIA.exe and its data, as for the program.
''' </summary>
Public Class MainWindow
    Implements IDisposable

    ''' <summary>Set in the test's own process (Program.Main).</summary>
    Public Shared InTestProcess As Boolean

    Public ReadOnly Form As WELVITIA.frmMain
    ''' <summary>The text of each modal box, in the order the program raised them.</summary>
    Public ReadOnly Dialogs As New List(Of String)
    ''' <summary>Exceptions that reached Windows Forms' own handler while the program ran.</summary>
    Public ReadOnly Errors As New List(Of Exception)
    ''' <summary>The answer given to the next modal boxes (OK is Yes, Cancel is No).</summary>
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents Closer As New System.Windows.Forms.Timer With {.Interval = 50}

    ''' <summary>
    ''' Runs the calling test's body on a main window opened as on a first run, in a process of
    ''' its own; fails the test on an exception, also one the program's events raised.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Public Shared Sub Run(body As Action(Of MainWindow))
        If InTestProcess Then
            Using main As New MainWindow
                body(main)
                main.Pump()
                If main.Errors.Count > 0 Then ExceptionDispatchInfo.Capture(main.Errors(0)).Throw()
            End Using
            Return
        End If
        Dim test = New StackFrame(1).GetMethod()
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        Dim start As New ProcessStartInfo("mono", String.Format("--debug ""{0}"" {1} {2}", Path.Combine(folder, "WELVITIA.Tests.exe"), test.DeclaringType.FullName, test.Name)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .WorkingDirectory = folder}
        ' The user's folder lies under this output folder, so test runs from other clones do not share it.
        start.EnvironmentVariables("XDG_CONFIG_HOME") = Path.Combine(folder, "user")
        Using child = Process.Start(start)
            Dim output = child.StandardOutput.ReadToEndAsync()
            Dim errors = child.StandardError.ReadToEndAsync()
            If Not child.WaitForExit(300000) Then child.Kill()
            child.WaitForExit()
            Assert.True(child.ExitCode = 0, output.Result & errors.Result)
        End Using
    End Sub

    ''' <summary>The per-user folder the program copies its databases and defaults into.</summary>
    Public Shared ReadOnly Property UserFolder As String
        Get
            Return Microsoft.VisualBasic.FileIO.SpecialDirectories.CurrentUserApplicationData
        End Get
    End Property

    ''' <summary>
    ''' Starts the program as on a first run: no saved defaults or history in the user's folder.
    ''' </summary>
    Public Sub New(Optional firstRun As Boolean = True)
        If firstRun Then
            For Each name In {"ERGDefaults.xml", "history2016v2.sdf"}
                File.Delete(Path.Combine(UserFolder, name))
            Next
        End If
        AddHandler Application.ThreadException, AddressOf Failed
        Closer.Start()
        Form = New WELVITIA.frmMain
        Form.Show()
        Try
            WaitFor(Function() CBool(Field("pagesLoaded")))
        Catch ex As TimeoutException
            Throw New TimeoutException("The guide pages did not load; the program said: " & String.Join(" | ", Dialogs), If(Errors.FirstOrDefault(), ex))
        End Try
    End Sub

    Private Sub Failed(sender As Object, e As ThreadExceptionEventArgs)
        Errors.Add(e.Exception)
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If open.Modal AndAlso Not TypeOf open Is PrintPreviewDialog Then
                Dialogs.Add(String.Join(" ", open.Text, DialogText(open)))
                open.DialogResult = Answer
            End If
        Next
    End Sub

    Private Shared Function DialogText(box As Control) As String
        Return String.Join(" ", box.Controls.Cast(Of Control).Select(Function(c) c.Text & " " & DialogText(c)))
    End Function

    ''' <summary>Lets the program's events and background work run until the test's condition holds.</summary>
    Public Shared Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 60)
        Dim until = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Throw New TimeoutException("The program did not get there in time")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Lets the program handle what is waiting in its message queue.</summary>
    Public Sub Pump()
        For i = 1 To 20
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>A private field of frmMain.</summary>
    Public Function Field(name As String) As Object
        Return GetType(WELVITIA.frmMain).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form)
    End Function

    ''' <summary>Calls one of frmMain's private handlers, as its event would.</summary>
    Public Sub Handle(name As String, ParamArray args As Object())
        Try
            GetType(WELVITIA.frmMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, args)
        Catch ex As TargetInvocationException
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
        Pump()
    End Sub

    ''' <summary>Types text into the toolbar's search box, as the user's key presses would.</summary>
    Public Sub Search(text As String)
        Form.tstxtSearch.Text = text
        Handle("tstxtSearch_KeyUp", Form.tstxtSearch, New KeyEventArgs(Keys.A))
    End Sub

    ''' <summary>Double-clicks a row of a grid, as the user would.</summary>
    Public Sub DoubleClick(grid As DataGridView, row As Integer, Optional handler As String = Nothing)
        Handle(If(handler, grid.Name & "_CellMouseDoubleClick"), grid, New DataGridViewCellMouseEventArgs(0, row, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
    End Sub

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as Windows Forms does: for a
    ''' control with no PerformClick (a label, a picture) or an event a test cannot cause otherwise.
    ''' </summary>
    Public Shared Sub Raise(control As Control, method As String, e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>The first visible row whose column holds the value.</summary>
    Public Shared Function RowOf(grid As DataGridView, column As String, value As String) As Integer
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Visible AndAlso r.Cells(column).Value.ToString = value).Index
    End Function

    Public Shared Function VisibleRows(grid As DataGridView) As List(Of DataGridViewRow)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible AndAlso Not r.IsNewRow).ToList()
    End Function

    ''' <summary>The names of the grid's visible columns, left to right.</summary>
    Public Shared Function VisibleColumns(grid As DataGridView) As IEnumerable(Of String)
        Return grid.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Failed
        If Not Form.IsDisposed Then Form.Close()
        Form.Dispose()
        Closer.Stop()
        Pump()
    End Sub
End Class

''' <summary>The test's own process: runs one test, named by its class and method.</summary>
Public Module Program
    Public Function Main(args As String()) As Integer
        MainWindow.InTestProcess = True
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        Try
            Dim testClass = GetType(Program).Assembly.GetType(args(0))
            testClass.GetMethod(args(1)).Invoke(Activator.CreateInstance(testClass), Nothing)
            Return 0
        Catch ex As TargetInvocationException
            Console.Error.WriteLine(ex.InnerException.ToString())
            Return 1
        End Try
    End Function
End Module
