Imports System.Threading
Imports Mono.Data.Sqlite
Imports Renterel

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, and answers their modal windows:
''' each message box is recorded (caption, then text) and answered from Answers (OK when empty); the
''' modal window that a test expects is handed to its check, any other is recorded; then it is closed.
''' </summary>
Public Module Ui
    Public ReadOnly Said As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private OnModal As Action(Of Form)
    Private ModalType As Type
    Private host As Form
    Private uiThread As Thread
    Private failure As Exception

    Public Sub Run(action As Action)
        If host Is Nothing Then
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    host = New Form
                                    Dim h = host.Handle
                                    Dim tmr As New System.Windows.Forms.Timer With {.Interval = 50}
                                    AddHandler tmr.Tick, AddressOf Tick
                                    tmr.Start()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
            uiThread = t
        End If
        host.Invoke(action)
        If OnModal IsNot Nothing Then failure = If(failure, New Exception("no modal window opened"))
        OnModal = Nothing
        ModalType = Nothing
        Dim failed = failure
        failure = Nothing
        If failed IsNot Nothing Then Throw New Exception("Modal window: " & failed.Message, failed)
    End Sub

    ''' <summary>
    ''' Disposes the windows that were shown and ends the UI thread's message loop, so that the runner's exit
    ''' neither aborts the thread in the middle of a paint nor leaves an owned window to a finalizer, which lays out
    ''' its owner with fonts that may be finalized already.
    ''' </summary>
    Public Sub [Stop]()
        If host Is Nothing Then Return
        host.Invoke(Sub()
                        For Each f In shown.Concat(Application.OpenForms.Cast(Of Form)).ToList()
                            If Not f.IsDisposed Then f.Dispose()
                        Next
                        Application.ExitThread()
                    End Sub)
        uiThread.Join()
    End Sub

    Private ReadOnly handling As New HashSet(Of Form)
    Private ReadOnly shown As New HashSet(Of Form)

    Private Sub Tick(sender As Object, e As EventArgs)
        Dim modal As Form = Nothing, boxes = False
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse handling.Contains(f) Then Continue For
            shown.Add(f)
            If f.GetType().Name = "MessageBoxForm" Then
                Dim text = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Said.Add(f.Text & ": " & CStr(text?.GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                boxes = True
            ElseIf ModalType Is Nothing OrElse ModalType Is f.GetType() Then
                modal = f
            End If
        Next
        If modal Is Nothing OrElse boxes Then Return
        Dim handler = OnModal
        OnModal = Nothing
        ModalType = Nothing
        handling.Add(modal)
        ' The handler runs outside this Tick, so that the timer answers the windows that it opens in turn.
        host.BeginInvoke(Sub()
                             Try
                                 If handler Is Nothing Then Said.Add("modal: " & modal.Text) Else handler(modal)
                             Catch ex As Exception
                                 failure = ex
                             End Try
                             If modal.Visible Then modal.Close()
                             handling.Remove(modal)
                         End Sub)
    End Sub

    ''' <summary>The next modal window of type T is handed to the check, then closed.</summary>
    Public Sub Expect(Of T As Form)(check As Action(Of T))
        OnModal = Sub(f) check(CType(f, T))
        ModalType = GetType(T)
    End Sub

    ''' <summary>The next modal window of any type (such as a file dialog) is handed to the check, then closed.</summary>
    Public Sub ExpectAny(check As Action(Of Form))
        OnModal = check
    End Sub

    ''' <summary>Clicks a control as the mouse does (for those that have no PerformClick).</summary>
    Public Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Raises a control's event as the user's mouse or keyboard does, through its On... method.</summary>
    Public Sub Raise(c As Control, onMethod As String, args As EventArgs)
        GetType(Control).GetMethod(onMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {args})
    End Sub

    ''' <summary>The captions and texts said so far, joined, and cleared.</summary>
    Public Function TakeSaid() As String
        Dim all = String.Join(vbLf, Said)
        Said.Clear()
        Return all
    End Function

    ''' <summary>Lays a new database beside the program from its schema, and clears what was said.</summary>
    Public Sub FreshDb(Optional extraSql As String = "")
        Dim path = AppDomain.CurrentDomain.BaseDirectory & "Renterel.mdb"
        If IO.File.Exists(path) Then IO.File.Delete(path)
        Exec(IO.File.ReadAllText(AppDomain.CurrentDomain.BaseDirectory & "Renterel.sql") & extraSql)
        Said.Clear()
        Answers.Clear()
    End Sub

    ''' <summary>Starts the program as its user does: the main window opens (and stays open behind the test).</summary>
    Public Function Start() As frmMainRenterel
        Dim main As frmMainRenterel = Nothing
        Run(Sub()
                main = New frmMainRenterel
                main.Show()
            End Sub)
        TakeSaid()
        Return main
    End Function

    ''' <summary>Starts the program and runs the check inside the new card that "הוסף מנוי חדש" opens.</summary>
    Public Sub InNewCard(check As Action(Of frmManuy))
        Dim main = Start()
        Expect(Of frmManuy)(check)
        Run(Sub() main.btnKartisNew.PerformClick())
    End Sub

    ''' <summary>The search window that the main window's "שידוכים" opens (the program's own instance of it).</summary>
    Public Function SearchWindow() As frmSearch
        Dim s As frmSearch = Nothing
        Run(Sub() s = Renterel.My.MyProject.Forms.frmSearch)
        Return s
    End Function

    Public Sub Exec(sql As String)
        Using c As New SqliteConnection("Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "Renterel.mdb")
            c.Open()
            Using cmd As New SqliteCommand(sql, c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Query(sql As String) As DataTable
        Dim t As New DataTable
        Using da As New SqliteDataAdapter(sql, "Data Source=" & AppDomain.CurrentDomain.BaseDirectory & "Renterel.mdb")
            da.Fill(t)
        End Using
        Return t
    End Function

    Public Function Scalar(sql As String) As Object
        Return Query(sql).Rows(0)(0)
    End Function

    ''' <summary>
    ''' Opens the file dialog on an empty folder. Mono's file dialog draws the thumbnails of the pictures in the folder
    ''' that it shows (that of its FileName, else InitialDirectory) on a thread of its own, and closing the dialog while
    ''' that thread waits for the form deadlocks.
    ''' </summary>
    Public Sub OnEmptyFolder(d As FileDialog)
        d.FileName = ""
        d.InitialDirectory = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "renterel-empty")).FullName
    End Sub

    ''' <summary>A blank picture of the given size, written in the given format to the temp folder.</summary>
    Public Function TempPicture(name As String, size As Size, format As Imaging.ImageFormat) As String
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), name)
        Using b As New Bitmap(size.Width, size.Height)
            b.Save(file, format)
        End Using
        Return file
    End Function
End Module

''' <summary>The tests share the one UI thread; it ends when they are done.</summary>
<CollectionDefinition("UI")>
Public Class UiCollection
    Implements ICollectionFixture(Of UiThreadEnd)
End Class

Public Class UiThreadEnd
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Stop()
    End Sub
End Class
