Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens frmMain as WELVITIA.exe does, on one thread that every test shares (Mono keeps one
''' message queue for Windows Forms), answers the modal boxes it raises, and reaches its private
''' handlers by name.
''' </summary>
Public Class MainWindow
    Implements IDisposable

    Private Shared ReadOnly Work As New BlockingCollection(Of Action)
    Private Shared UIThread As Thread

    Public ReadOnly Form As WELVITIA.frmMain
    ''' <summary>The text of each modal box, in the order the program raised them.</summary>
    Public ReadOnly Dialogs As New List(Of String)
    ''' <summary>The answer given to the next modal boxes (OK is Yes, Cancel is No).</summary>
    Public Answer As DialogResult = DialogResult.OK
    Private WithEvents Closer As New System.Windows.Forms.Timer With {.Interval = 50}

    ''' <summary>Runs a test's body on the shared Windows Forms thread.</summary>
    Public Shared Sub Run(body As Action)
        SyncLock Work
            If UIThread Is Nothing Then
                UIThread = New Thread(Sub()
                                          For Each item In Work.GetConsumingEnumerable()
                                              item()
                                          Next
                                      End Sub) With {.IsBackground = True}
                UIThread.SetApartmentState(ApartmentState.STA)
                UIThread.Start()
            End If
        End SyncLock
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Try
                             body()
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

    ''' <summary>The per-user folder the program copies its databases and defaults into.</summary>
    Public Shared ReadOnly Property UserFolder As String
        Get
            Return Microsoft.VisualBasic.FileIO.SpecialDirectories.CurrentUserApplicationData
        End Get
    End Property

    ''' <summary>
    ''' Starts the program as on a first run: no saved defaults or history in the user's folder.
    ''' </summary>
    Public Sub New()
        For Each name In {"ERGDefaults.xml", "history2016v2.sdf"}
            File.Delete(Path.Combine(UserFolder, name))
        Next
        Closer.Start()
        Form = New WELVITIA.frmMain
        Form.Show()
        WaitFor(Function() CBool(Field("pagesLoaded")))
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
    Public Shared Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim until = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Throw New TimeoutException("The program did not get there in time")
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Public Sub Pump()
        WaitFor(Function() True)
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

    ''' <summary>The first visible row whose column holds the value.</summary>
    Public Shared Function RowOf(grid As DataGridView, column As String, value As String) As Integer
        Return grid.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Visible AndAlso r.Cells(column).Value.ToString = value).Index
    End Function

    Public Shared Function VisibleRows(grid As DataGridView) As List(Of DataGridViewRow)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Form.Dispose()
        Closer.Stop()
        Pump()
    End Sub
End Class
