Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Starts ezFiler as Sub Main does, on a fresh database in a folder of the test's own, and runs
''' each test on one UI thread. A balloon or file dialog that waits for an answer is answered by
''' clicking its button; what each balloon said is kept in Shown.
''' </summary>
Public MustInherit Class AppTest
    Implements IDisposable

    Private Shared Host As Control
    Private Shared ReadOnly Handled As New HashSet(Of Form)
    Private Shared ReadOnly Seen As New Dictionary(Of Form, Date)
    Private Shared Watcher As Windows.Forms.Timer
    ''' <summary>The text of every balloon shown, in order.</summary>
    Protected Shared ReadOnly Shown As New List(Of String)
    ''' <summary>Answers to hand on, in order: a Boolean for a Question, a path for a file or folder dialog.</summary>
    Protected Shared ReadOnly Answers As New Queue(Of Object)
    ''' <summary>The last frmDetails shown, with its boxes as they were.</summary>
    Protected Shared Details As frmDetails
    ''' <summary>When set, the next Working panel seen is cancelled with its Cancel button.</summary>
    Protected Shared CancelWork As Boolean
    Protected ReadOnly Dir As String

    Public Sub New()
        If Host Is Nothing Then StartUiThread()
        Dir = Path.Combine(Path.GetTempPath(), "ezFilerTest", Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Dir)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Dir, "config"))
        Ui(AddressOf Start)
    End Sub

    ''' <summary>
    ''' Done on first use, not in a Shared Sub New, since the UI thread reads this class's Shared
    ''' fields. Mono's timers tick in a modal loop only under Application.Run, hence the loop.
    ''' </summary>
    Private Shared Sub StartUiThread()
        Using ready As New ManualResetEventSlim
            Dim t As New Thread(Sub()
                                    Host = New Control()
                                    Host.CreateControl()
                                    Watcher = New Windows.Forms.Timer With {.Interval = 50}
                                    AddHandler Watcher.Tick, AddressOf Answer
                                    Watcher.Start()
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.IsBackground = True
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            ready.Wait()
        End Using
    End Sub

    ''' <summary>Runs a on the UI thread and waits for it; its exception is thrown here.</summary>
    Protected Shared Sub Ui(ByVal a As Action)
        Dim err As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            Host.BeginInvoke(New MethodInvoker(Sub()
                                                     Try
                                                       a()
                                                   Catch ex As Exception
                                                       err = ExceptionDispatchInfo.Capture(ex)
                                                   End Try
                                                   done.Set()
                                               End Sub))
            done.Wait()
        End Using
        If err IsNot Nothing Then err.Throw()
    End Sub

    ''' <summary>Sub Main without its message loop; waits for the window's one-shot Timer2.</summary>
    Protected Shared Sub Start()
        Shown.Clear()
        Answers.Clear()
        CancelWork = False
        StartUp()
        oMain.Show()
        Wait(600)
    End Sub

    Protected Shared Sub CloseMain()
        oMain.Close()
        cnl.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui(Sub()
               If Not oMain.IsDisposed Then CloseMain()
           End Sub)
    End Sub

    ''' <summary>Writes a file under the test's folder and gives its full path.</summary>
    Protected Function MakeFile(ByVal sName As String, Optional ByVal sText As String = "text") As String
        Dim s As String = Path.Combine(Dir, sName)
        Directory.CreateDirectory(Path.GetDirectoryName(s))
        File.WriteAllText(s, sText)
        Return s
    End Function

    ''' <summary>Puts a document in the database as filing stores it and gives its DocumentUID.</summary>
    Protected Shared Function Seed(ByVal sTitle As String, ByVal sFile As String, ByVal ParamArray words() As String) As Long
        Dim cmd As New SQLite.SQLiteCommand("INSERT INTO Documents (Title, Filename, Type, Added) VALUES (@Title, @Filename, @Type, @Added)", cnl)
        cmd.Parameters.AddWithValue("@Title", """" & sTitle & """")
        cmd.Parameters.AddWithValue("@Filename", FixFileName(sFile, True))
        cmd.Parameters.AddWithValue("@Type", Path.GetExtension(sFile).ToUpper.Replace(".", ""))
        cmd.Parameters.AddWithValue("@Added", Now)
        cmd.ExecuteNonQuery()
        Dim id As Long = CLng(Scalar("SELECT last_insert_rowid()"))
        For Each w As String In words
            cmd = New SQLite.SQLiteCommand("INSERT INTO KeyWords (DocumentUID, Word) VALUES (@ID, @Word)", cnl)
            cmd.Parameters.AddWithValue("@ID", id)
            cmd.Parameters.AddWithValue("@Word", w)
            cmd.ExecuteNonQuery()
        Next
        Return id
    End Function

    ''' <summary>Types sQuery into the query box, clicks Find and gives the titles found, sorted.</summary>
    Protected Shared Function Find(ByVal sQuery As String) As String()
        oMain.txtGoogle.Text = sQuery
        oMain.cmdFind.PerformClick()
        Return Titles(oMain.DataGrid)
    End Function

    Protected Shared Function Titles(ByVal dg As DataGridView) As String()
        Return dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(s) s).ToArray()
    End Function

    ''' <summary>Selects the grid's row whose title is sTitle, as a click on it would.</summary>
    Protected Shared Sub SelectRow(ByVal dg As DataGridView, ByVal sTitle As String)
        dg.CurrentCell = dg.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = sTitle).Cells(0)
    End Sub

    ''' <summary>Raises KeyUp (or KeyDown) for k on c, as the key pressed there would.</summary>
    Protected Shared Sub Press(ByVal c As Control, ByVal k As Keys, Optional ByVal sEvent As String = "OnKeyUp")
        GetType(Control).GetMethod(sEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    Protected Shared Function Words(ByVal id As Long) As String()
        Dim a As New List(Of String)
        Using r As SQLite.SQLiteDataReader = New SQLite.SQLiteCommand("SELECT Word FROM KeyWords WHERE DocumentUID=" & id & " ORDER BY Word", cnl).ExecuteReader()
            While r.Read()
                a.Add(r.GetString(0))
            End While
        End Using
        Return a.ToArray()
    End Function

    Protected Shared Function Scalar(ByVal sSQL As String) As Object
        Return New SQLite.SQLiteCommand(sSQL, cnl).ExecuteScalar()
    End Function

    Private Shared Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If CancelWork AndAlso oMain.PanelFindWorking.Visible Then
                CancelWork = False
                oMain.btnFindCancel.PerformClick()
            ElseIf CancelWork AndAlso oMain.PanelWorking.Visible Then
                CancelWork = False
                oMain.btnFileCancel.PerformClick()
            End If
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f Is oMain OrElse Handled.Contains(f) OrElse Not f.Visible Then Continue For
                If Not Seen.ContainsKey(f) Then Seen.Add(f, Now)
                Handled.Add(f)
                If TypeOf f Is Question Then
                    Dim q As Question = DirectCast(f, Question)
                    Shown.Add(q.lblMsg.Text)
                    If Answers.Count > 0 AndAlso CBool(Answers.Dequeue()) Then q.cmdYes.PerformClick() Else q.cmdNo.PerformClick()
                ElseIf TypeOf f Is Alert Then
                    Shown.Add(DirectCast(f, Alert).lblMsg.Text)
                    DirectCast(f, Alert).cmdOK.PerformClick()
                ElseIf TypeOf f Is ErrorBox Then
                    Shown.Add(DirectCast(f, ErrorBox).lblMsg.Text)
                    DirectCast(f, ErrorBox).cmdOK.PerformClick()
                ElseIf TypeOf f Is FlashMsg Then
                    Shown.Add(DirectCast(f, FlashMsg).lblMsg.Text)
                ElseIf TypeOf f Is frmDetails Then
                    Details = DirectCast(f, frmDetails)
                    Details.ButtonX1.PerformClick()
                ElseIf Now < Seen(f).AddSeconds(1) Then
                    ' Mono's file and folder dialogs are given a second to settle: closing a file dialog
                    ' while it still makes its thumbnails hangs, and an early OK is lost.
                    Handled.Remove(f)
                ElseIf f.Text = "Browse For Folder" Then
                    ' Mono's folder dialog: the path it hands back is set on it, then OK.
                    Dim fbd As Object = f.GetType().GetField("owner", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
                    DirectCast(fbd, FolderBrowserDialog).SelectedPath = CStr(Answers.Dequeue())
                    f.Controls.OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                ElseIf f.Controls.OfType(Of Button).Any(Function(b) b.Text = "Open" OrElse b.Text = "Save") Then
                    ' Mono's file dialog: the path is typed into the file name box, then Open or Save.
                    f.Controls.OfType(Of ComboBox).Where(Function(c) c.GetType() Is GetType(ComboBox)).OrderBy(Function(c) c.Top).First().Text = CStr(Answers.Dequeue())
                    f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                Else
                    Handled.Remove(f)
                End If
            Next
        Catch ex As Exception
            Shown.Add("Watcher: " & ex.Message)
        End Try
    End Sub
End Class
