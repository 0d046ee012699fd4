' Handlers for the form's system tab and shared grid helpers. They draw document IDs in the grid
' row headers, copy selected files to a folder, preview the current row's file, and keep the
' auto-update folder list and the preview file types in SQLite tables. FindAllFiles walks folders
' breadth-first and inserts each file that isn't already stored. It also adds keywords taken from
' each file's path, and it moves the shared progress bar. The walk stops when the shared
' bCancelAuto flag is set by other code while Application.DoEvents lets the UI run.
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports System.Data.SQLite
Imports ID3TagLibrary
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    ''' <summary>
    ''' Draws the row's DocumentUID, centred, in the row header. It reads the ID from dv by the grid
    ''' row index, so it assumes dv and the grid rows are in the same order. Any error, such as a
    ''' row index past the end of dv, is swallowed and leaves that header blank.
    ''' </summary>
    Private Sub DataGrid_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles DataGrid.RowPostPaint
        Try
            Dim dataGridView1 As DataGridView = CType(sender, DataGridView)

            ' The document ID of the row.
            Dim sDocumentUID As String = CStr(dv(e.RowIndex)("DocumentUID"))

            ' Font and alignment information.
            Dim f As New Font("Tahoma", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
            Dim centerFormat As New StringFormat()
            centerFormat.Alignment = StringAlignment.Center
            centerFormat.LineAlignment = StringAlignment.Center

            ' The parameters for drawing text with
            ' DrawString, including a centered layout
            ' rectangle.
            Dim headerBounds As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, dataGridView1.RowHeadersWidth, e.RowBounds.Height)
            ' The header rectangle starts at the row's left edge and spans RowHeadersWidth, so the
            ' text stays in the header column and is centred both ways.
            e.Graphics.DrawString(sDocumentUID, f, SystemBrushes.ControlText, headerBounds, centerFormat)
            ' The font and format are created on every paint, so they are disposed here to release
            ' their GDI handles.
            f.Dispose()
            centerFormat.Dispose()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Same header painting as for DataGrid, but it reads the IDs from fdv for FileDataGrid.
    ''' </summary>
    Private Sub FileDataGrid_RowPostPaint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles FileDataGrid.RowPostPaint
        Try
            Dim dataGridView1 As DataGridView = CType(sender, DataGridView)

            ' The document ID of the row.
            Dim sDocumentUID As String = CStr(fdv(e.RowIndex)("DocumentUID"))

            ' Font and alignment information.
            Dim f As New Font("Tahoma", 8, FontStyle.Regular, GraphicsUnit.Point, 0)
            Dim centerFormat As New StringFormat()
            centerFormat.Alignment = StringAlignment.Center
            centerFormat.LineAlignment = StringAlignment.Center

            ' The parameters for drawing text with
            ' DrawString, including a centered layout
            ' rectangle.
            Dim headerBounds As New Rectangle(e.RowBounds.Left, e.RowBounds.Top, dataGridView1.RowHeadersWidth, e.RowBounds.Height)
            e.Graphics.DrawString(sDocumentUID, f, SystemBrushes.ControlText, headerBounds, centerFormat)
            f.Dispose()
            centerFormat.Dispose()
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Copies the file of each selected row into a chosen folder and reports how many copies
    ''' succeeded. The progress bar counts only selected rows, and the loop stops early once
    ''' bCancelAuto is set during DoEvents.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim FBD As New FolderBrowserDialog
        Dim sFile As String = ""
        Dim i As Integer = 0
        If FBD.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        bCancelAuto = False
        ProgBar.Maximum = DataGrid.SelectedRows.Count
        ProgBar.Value = 0
        ProgBar.Visible = True
        Bar1.Refresh()
        Working(True, False)
        For Each row As DataGridViewRow In DataGrid.Rows
            If row.Selected Then
                Try
                    sFile = dv(row.Index)("FileName").ToString
                    If File.Exists(sFile) Then
                        ' Keeps only the text after the last separator. For example, C:\Docs\a.pdf
                        ' copied to D:\Backup becomes D:\Backup\a.pdf.
                        sFile = sFile.Substring(sFile.LastIndexOf(Path.DirectorySeparatorChar) + 1)
                        sFile = FBD.SelectedPath & "\" & sFile
                        ' The target is deleted only when the user agrees to overwrite. If they
                        ' decline, File.Copy raises because the target exists, and the Catch below
                        ' skips that file without counting it.
                        If File.Exists(sFile) AndAlso YesNo(sFile & vbCrLf & "Exists - Overwrite?", False) Then
                            File.Delete(sFile)
                        End If
                        File.Copy(dv(row.Index)("FileName").ToString, sFile)
                        i += 1
                    Else
                        AlertMsg(sFileNotFound & vbCrLf & sFile)
                    End If
                Catch
                End Try
            End If
            ' Lets the UI process a cancel click before the next row is handled.
            Application.DoEvents()
            If bCancelAuto Then Exit For
            If row.Selected Then ProgBar.Value += 1
        Next
        ProgBar.Visible = False
        Working(False, False)
        InfoBox(i.ToString & " files copied.")
    End Sub

    ''' <summary>
    ''' Shows Querys.PDF from the startup folder in the WB browser, sized to fill FindPreviewPanel
    ''' with a 10-pixel margin. An error is shown if the file isn't there.
    ''' </summary>
    Private Sub txtGoogle_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGoogle.ButtonCustomClick
        If File.Exists(Application.StartupPath & "\Querys.PDF") Then
            WB.Left = 10
            WB.Top = 26
            WB.Height = FindPreviewPanel.Height - 20
            WB.Width = FindPreviewPanel.Width - 20
            WB.Visible = True
            WB.Navigate(Application.StartupPath & "\Querys.PDF")
        Else
            ErrorMsg("File Missing:  Querys.PDF" & vbCrLf & "Please re-install ezFiler.")
        End If
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the find, as if the find button were pressed.
    ''' </summary>
    Private Sub txtGoogle_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGoogle.KeyUp
        If e.KeyCode = Keys.Enter Then
            cmdFind_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs on every resize and paint and lays out the centred panels and the preview pictures. For
    ''' example, a FilePreviewPanel 400 high gives PB a size of 500 by 360, and its left edge is set
    ''' to half of the panel width minus 250.
    ''' </summary>
    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged, Me.Paint
        ' Center the PanelSystem
        PanelSystem.Left = CInt((Me.Width / 2) - (PanelSystem.Width / 2)) - 40
        PanelSystem.Top = CInt((Me.Height / 2) - (PanelSystem.Height / 2))
        ' Keep widths correct
        PB.Width = CInt(FilePreviewPanel.Height * 1.25)
        PB.Height = FilePreviewPanel.Height - 40
        PB.Left = CInt((FilePreviewPanel.Width / 2) - (PB.Width / 2))

        PBF.Width = CInt(FindPreviewPanel.Height * 1.25)
        PBF.Height = FindPreviewPanel.Height - 40
        PBF.Left = CInt((FindPreviewPanel.Width / 2) - (PBF.Width / 2))

        PanelWorking.Left = CInt((Me.Width / 2) - (PanelWorking.Width / 2)) - 48
        PanelWorking.Top = CInt((FilePreviewPanel.Height / 2) - (PanelWorking.Height / 2))

        ' The find-working panel is placed using PanelWorking's size, so the two panels must be
        ' the same size to centre alike.
        PanelFindWorking.Left = CInt((Me.Width / 2) - (PanelWorking.Width / 2)) - 40
        PanelFindWorking.Top = CInt((FindPreviewPanel.Height / 2) - (PanelWorking.Height / 2))

    End Sub

    ''' <summary>
    ''' Resets the shared counter and cancel flag, walks the folder, then reruns the file query so
    ''' that fdv shows the new rows.
    ''' </summary>
    Private Sub Looper(ByVal sFolder As String, Optional ByVal bSubs As Boolean = False)
        iLoopCount = 0
        bCancelAuto = False
        FindAllFiles(sFolder, True)
        RunQuery(sFileSQL, fdv, True)
        InfoBox("Finished - " & iLoopCount.ToString & " Files added.")
    End Sub

    ''' <summary>
    ''' Adds the files under currentdir to the Documents table. A queue makes the walk
    ''' breadth-first, and subfolders are queued only when bSubs is set. Files that IsDupe already
    ''' knows by their fixed name are skipped. The walk ends when the queue is empty or bCancelAuto
    ''' is set.
    ''' </summary>
    Public Sub FindAllFiles(ByVal currentdir As String, Optional ByVal bSubs As Boolean = True)
        Dim dirqueue As New Queue(Of String)
        Dim sFile As String
        Dim sTitle As String = ""
        Dim iFileUID As Integer
        Dim cmd As New SQLiteCommand
        Dim foundfile As String
        Dim aFound As String()
        Dim newName As String
        Dim count As Integer
        ' Counts every file below the start folder to size the progress bar; only newly added
        ' files move it. A folder below that can't be read leaves the count at 0; the walk
        ' reports it.
        Try
            ' GetFiles with AllDirectories throws if any folder below can't be read, so the whole
            ' count is lost, not just that folder's share.
            count = System.IO.Directory.GetFiles(currentdir, "*.*", SearchOption.AllDirectories).Length
        Catch ex As UnauthorizedAccessException
        End Try
        ProgBar.Maximum = count
        ProgBar.Minimum = 0
        ProgBar.Value = 0
        ProgBar.Visible = True
        Bar1.Refresh()
        Working(True, True)
        dirqueue.Enqueue(currentdir)
        While dirqueue.Count > 0
            ' Peek then Dequeue takes the oldest folder, so each folder level is done before the
            ' one below it.
            currentdir = dirqueue.Peek()
            dirqueue.Dequeue()
            Dim foundDirectory As String
            Try


                For Each foundfile In My.Computer.FileSystem.GetFiles(currentdir, FileIO.SearchOption.SearchTopLevelOnly, "*.*")
                    Application.DoEvents()
                    If bCancelAuto Then Exit While
                    ' sExt is a form field, so its value from the last file is still there after
                    ' the walk.
                    sExt = Path.GetExtension(foundfile).ToUpper.Replace(".", "")
                    ' The title style comes from cboTitle. For C:\Docs\Tax\return.pdf, index 0
                    ' gives Tax\return.pdf, 1 gives return.pdf and 2 gives the full path. Any
                    ' other index keeps the previous file's title.
                    Select Case cboTitle.SelectedIndex
                        Case 0
                            sTitle = Path.GetDirectoryName(foundfile)
                            sTitle = sTitle.Substring(sTitle.LastIndexOf(Path.DirectorySeparatorChar) + 1) & "\" & Path.GetFileName(foundfile)
                        Case 1
                            sTitle = Path.GetFileName(foundfile)
                        Case 2
                            sTitle = foundfile
                    End Select
                    Try
                        If IsDupe(FixFileName(foundfile, True)) = False Then
                            With cmd
                                .Connection = cnl
                                .CommandType = CommandType.Text
                                ' The one command is reused for every file, so its old parameters
                                ' are cleared before this insert's four are added.
                                .Parameters.Clear()
                                .CommandText = "Insert Into Documents (Title, Filename,Type,Added) Values (?, ?,?,?)"

                                ' The stored title is wrapped in literal double quotes.
                                .Parameters.AddWithValue("Title", """" & sTitle.Trim & """")

                                .Parameters.AddWithValue("Filename", FixFileName(foundfile, True))
                                .Parameters.AddWithValue("Type", sExt)
                                .Parameters.AddWithValue("Added", Now)
                                .ExecuteNonQuery()
                            End With
                            With cmd
                                ' last_insert_rowid is read on the same connection cnl straight
                                ' after the insert, so it gives the new document's ID for the
                                ' keyword rows.
                                .CommandText = "SELECT last_insert_rowid()"
                            End With
                            iFileUID = CInt(cmd.ExecuteScalar)

                            ' Keywords come from the raw path with its separators turned into
                            ' spaces. For C:\Docs\tax-return.pdf the words are C:, Docs, tax,
                            ' return and pdf. C: is dropped as too short, and the rest are stored
                            ' uppercased.
                            newName = CleanFileName(foundfile)
                            aFound = Split(newName, " ")
                            For Each sFile In aFound

                                If sFile.Trim.Length > 2 Then
                                    AddWord(cmd, sFile.ToUpper, iFileUID)
                                End If
                            Next

                            iLoopCount += 1
                            ' Counts this folder's files from the 0 set above, within the bar even
                            ' when the count above is 0.
                            ProgBar.Value = Math.Min(ProgBar.Value + 1, ProgBar.Maximum)
                            Application.DoEvents()
                        End If
                    Catch ex As Exception
                        ' A failed insert is logged and ends this folder's file loop. Its
                        ' subfolders are still queued below, so the walk goes on.
                        LogIt(ex, True)
                        Exit For
                    End Try
                    Application.DoEvents()
                    If bCancelAuto Then
                        ' On cancel the working panel is hidden and repainted at once, before the
                        ' walk ends.
                        PanelWorking.Visible = False
                        PanelWorking.Refresh()
                        Exit While
                    End If
                Next foundfile
                If bSubs Then
                    For Each foundDirectory In My.Computer.FileSystem.GetDirectories _
                     (currentdir, FileIO.SearchOption.SearchTopLevelOnly)
                        dirqueue.Enqueue(foundDirectory)
                    Next foundDirectory
                End If

            Catch ex2 As UnauthorizedAccessException
                ' An unreadable folder is reported and skipped, and the walk goes on with the rest
                ' of the queue.
                ErrorMsg("Access Denied:  " & currentdir)
            End Try

        End While
        ProgBar.Visible = False
        Working(False, True)

    End Sub

    ''' <summary>
    ''' Runs the AutoUpdater dialog modally when at least one auto folder is listed. It then flashes
    ''' iLoopCount as it stands, for 2000 ms when radStartUp is checked and 800 ms otherwise.
    ''' </summary>
    Private Sub AutoUpDate()
        If cboAuto.Items.Count > 0 Then
            Dim aForm As New AutoUpdater
            bCancelAuto = False
            aForm.ShowDialog()
            If radStartUp.Checked Then
                Flash("Finished - " & iLoopCount.ToString & " Files added.", False, False, 2000)
            Else
                Flash("Finished - " & iLoopCount.ToString & " Files added.", False, False, 800)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds the picked folder to AutoFolders unless its name is already there. The list is reloaded
    ''' even when the dialog is cancelled.
    ''' </summary>
    Private Sub cmdAddFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddFolder.Click
        Dim cmd As SQLiteCommand
        Dim i As Integer

        Try
            If FBD.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
                cmd = New SQLiteCommand
                With cmd
                    .Connection = cnl
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT FolderUID FROM AutoFolders WHERE FolderName=@FolderName"
                    .Parameters.AddWithValue("@FolderName", FBD.SelectedPath)
                End With
                ' ExecuteScalar returns Nothing when no row matches, and CInt turns that into 0,
                ' so 0 means the folder is new.
                i = CInt(cmd.ExecuteScalar)
                If i = 0 Then
                    With cmd
                        .Connection = cnl
                        .CommandType = CommandType.Text
                        ' The @FolderName parameter from the lookup is still on the command and is
                        ' reused. SubFolders is stored as 1 or 0 from the checkbox.
                        .CommandText = "INSERT INTO AutoFolders(FolderName,SubFolders) VALUES(@FolderName," & IIf(chkSubFolders.Checked, 1, 0) & ")"
                        .ExecuteNonQuery()
                    End With
                Else
                    Flash("Folder is already in list!", False, False, 800)
                End If
            End If
            LoadFolders()
        Catch ex As Exception
            ErrorMsg("Error saving folder!")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Reloads AutoFolders into adv, sorted by name, and binds cboAuto to it with FolderUID as the
    ''' value. The delete and update buttons are enabled only when at least one folder exists.
    ''' </summary>
    Private Sub LoadFolders()
        Dim Cmd As New SQLiteCommand
        Dim da As SQLiteDataAdapter
        Dim ds As New DataSet
        Try
            With Cmd
                .Connection = cnl
                .CommandType = CommandType.Text
                .CommandText = "SELECT * FROM AutoFolders ORDER By FolderName"
            End With
            da = New SQLiteDataAdapter(Cmd)
            da.Fill(ds, "Folders")
            adv = ds.Tables(0).DefaultView
            With cboAuto
                .DataSource = adv
                .DisplayMember = "FolderName"
                .ValueMember = "FolderUID"
            End With
            cmdDeleteFolder.Enabled = (adv.Count > 0)
            cmdUpdateNow.Enabled = cmdDeleteFolder.Enabled

        Catch ex As Exception
            ErrorMsg(ex.Message & ex.StackTrace)
        End Try
    End Sub

    Private Sub cboAuto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAuto.SelectedIndexChanged
        Try
            ' Sets the checkbox from the selected folder's SubFolders flag. Errors are ignored,
            ' such as a -1 index while the list is being rebound.
            chkSubFolders.Checked = CBool(adv(cboAuto.SelectedIndex)("SubFolders"))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdDeleteFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteFolder.Click
        If YesNo("Delete selected folder?", False) = False Then Exit Sub
        Dim cmd As New SQLiteCommand
        Try
            With cmd
                .Connection = cnl
                .CommandType = CommandType.Text
                ' The row is chosen by the FolderUID of cboAuto's selected index in adv, so adv
                ' and the combo must be in the same order.
                .CommandText = "DELETE FROM AutoFolders WHERE FolderUID=" & CStr(adv(cboAuto.SelectedIndex)("FolderUID"))
                .ExecuteNonQuery()
            End With
            LoadFolders()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Acts as a one-shot timer: it turns itself off before the update runs, so a long update can't
    ''' start another tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        AutoUpDate()
    End Sub

    Private Sub cmdUpdateNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateNow.Click
        If cboAuto.Items.Count > 0 Then
            AutoUpDate()
        End If

    End Sub

    ''' <summary>
    ''' This and the handlers below make Enter in a text box run the matching button handler. They
    ''' pass Nothing, so those handlers must not use sender or e.
    ''' </summary>
    Private Sub txtFindTitle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFindTitle.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSave_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    Private Sub txtFileTitle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFileTitle.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdFileSave_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    Private Sub txtTitle_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTitle.KeyDown
        If e.KeyCode = Keys.Enter Then
            FileIt(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    Private Sub txtNewWord_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewWord.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdAddKeyWord_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    Private Sub txtFileNewKeyWord_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFileNewKeyWord.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdFileAddKeyWord_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    Private Sub txtNewExt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewExt.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdAddExt_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Another one-shot: it starts a new entry, then runs the tab-change logic as if the tab had
    ''' been switched.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        cmdNew_Click(Nothing, Nothing)
        TC_SelectedTabChanged(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Shows the MP3 tag's Artwork(1) image in the given picture box. Any exception goes to the
    ''' caller; ShowPreview catches it.
    ''' </summary>
    Private Sub ShowMP3(ByRef PB As PictureBox, ByVal sFile As String)
        Dim mp3file As New MP3File(sFile)
        PB.Image = mp3file.Tag2.Artwork(1)
    End Sub

    Private Sub txtFind_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind.ButtonCustomClick
        txtFind.Text = ""
    End Sub

    ''' <summary>
    ''' Moves the current cell to the first row whose title contains the typed text, ignoring case.
    ''' Empty text matches row 0, because IndexOf of an empty string returns 0.
    ''' </summary>
    Private Sub txtFind_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind.KeyUp
        Dim sFName As String = txtFind.Text.Trim.ToUpper
        Dim sRowF As String
        For i As Integer = 0 To DataGrid.RowCount - 1
            sRowF = dv(i)("Title").ToString.ToUpper
            If sRowF.IndexOf(sFName) <> -1 Then
                DataGrid.CurrentCell = DataGrid.Rows(i).Cells(0)
                Exit For
            End If
        Next
        If e.KeyCode = Keys.Enter Then e.Handled = True

    End Sub

    Private Sub txtFind2_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFind2.ButtonCustomClick
        txtFind2.Text = ""
    End Sub

    Private Sub txtFind2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFind2.KeyUp
        Dim sFName As String = txtFind2.Text.Trim.ToUpper
        Dim sRowF As String
        For i As Integer = 0 To FileDataGrid.RowCount - 1
            sRowF = fdv(i)("Title").ToString.ToUpper
            If sRowF.IndexOf(sFName) <> -1 Then
                FileDataGrid.CurrentCell = FileDataGrid.Rows(i).Cells(0)
                Exit For
            End If
        Next
        If e.KeyCode = Keys.Enter Then e.Handled = True

    End Sub
    ''' <summary>
    ''' Previews the current row's file in controls chosen by the active tab: the find set on tab 0
    ''' and the file set otherwise. Images and MP3 artwork go to the picture box, and files whose
    ''' type is in sExts go to the browser. RTF and plain text go to the read-only text box. The
    ''' preview is skipped when it is turned off or the type isn't in gsShowExt.
    ''' </summary>
    Private Sub ShowPreview(ByRef dv As DataView, ByRef DataGrid As DataGridViewX)
        ' sExts is searched as a substring. For example, PDF is found and goes to the browser,
        ' while TXT is not found and goes to the text box.
        Dim sFile As String, sExts As String = "HTMLZIPXMLSPDF"
        sFile = dv(DataGrid.CurrentRow.Index)("Filename").ToString
        Dim txtP As RichTextBoxEx
        Dim pic As PictureBox
        Dim p As DevComponents.DotNetBar.PanelEx
        Dim wbv As WebBrowser
        Dim bView As Boolean
        If TC.SelectedTabIndex = 0 Then
            txtP = txtPreview
            pic = PBF
            wbv = WB
            p = FindPreviewPanel
            bView = bFindPreview
        Else
            txtP = txtFilePreview
            pic = PB
            wbv = WBF
            p = FilePreviewPanel
            bView = bFilePreview
        End If
        txtP.Visible = False
        txtP.Text = Nothing
        ' Both picture boxes are cleared whatever the tab, so neither one keeps showing an old
        ' image.
        PBF.Image = Nothing
        PB.Image = Nothing
        pic.Visible = False
        wbv.Visible = False
        ' Navigating to an empty address clears the browser before the new file is shown.
        wbv.Navigate("")
        If bView = False Then Exit Sub

        Try
            Dim sTest As String = dv(DataGrid.CurrentRow.Index)("Type").ToString.ToUpper
            ' A type not in gsShowExt only gets the panel caption, and every preview control stays
            ' hidden.
            If gsShowExt.IndexOf(sTest) = -1 Then
                p.Text = "Open to view"
                Exit Sub
            End If
            If File.Exists(sFile) Then
                If sIsImage.IndexOf(sTest) <> -1 Then
                    If sTest = "MP3" Then
                        ShowMP3(pic, sFile)
                    Else
                        pic.Load(sFile)
                    End If
                    pic.Visible = True
                ElseIf sExts.IndexOf(sTest) = -1 Then ' Not web type
                    txtP.Left = 10
                    txtP.Top = 26
                    txtP.Width = p.Width - 20
                    txtP.Height = p.Height - 38
                    If sTest = "RTF" Then
                        txtP.LoadFile(dv(DataGrid.CurrentRow.Index)("Filename").ToString)
                    Else
                        txtP.Text = File.ReadAllText(dv(DataGrid.CurrentRow.Index)("Filename").ToString)
                    End If
                    txtP.ReadOnly = True
                    txtP.Visible = True
                Else
                    wbv.Navigate("FILE:///" & dv(DataGrid.CurrentRow.Index)("Filename").ToString, False)
                    wbv.Left = 10
                    wbv.Top = 26
                    wbv.Height = p.Height - 20
                    wbv.Width = p.Width - 20
                    wbv.Visible = True
                End If
                p.Text = "Preview"
            Else
                p.Text = "Open to view"
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdAddExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddExt.Click
        Dim cmd As New SQLiteCommand
        Dim iCount As Integer
        If txtNewExt.Text.Trim = "" Then Flash("No type entered!", False, False, 800) : Exit Sub
        With cmd
            .Connection = cnl
            .CommandType = CommandType.Text
            .CommandText = "SELECT Count(*) FROM PreviewTypes WHERE Ext=@Ext"
            .Parameters.AddWithValue("@Ext", txtNewExt.Text.Trim)
        End With
        iCount = CInt(cmd.ExecuteScalar)
        If iCount = 0 Then
            With cmd
                .Connection = cnl
                .CommandType = CommandType.Text
                .CommandText = "INSERT INTO PreviewTypes(Ext) VALUES(@Ext)"
                .ExecuteNonQuery()
            End With
            Saved()
            txtNewExt.Text = ""
            LoadExt()
        Else
            Flash("Already in list!", False, False, 800)
            txtNewExt.Text = ""
        End If
    End Sub

    Private Sub cmdDeleteExt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteExt.Click
        If YesNo("Delete selected type?", False) = False Then Exit Sub
        Dim cmd As New SQLiteCommand
        Try
            With cmd
                .Connection = cnl
                .CommandType = CommandType.Text
                .CommandText = "DELETE FROM PreviewTypes WHERE Ext=@Ext"
                ' The type to delete is taken from the combo's displayed text, not from a stored
                ' key.
                .Parameters.AddWithValue("@Ext", cboTypes.Text)
                .ExecuteNonQuery()
            End With
            Flash("Deleted", False, False, 800)
            LoadExt()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Toggles the scan preview, swaps the button icon and shows or hides WBScan. sScanFile is
    ''' loaded only if it is set.
    ''' </summary>
    Private Sub cmdScanPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScanPreview.Click
        If bScanPreview = True Then
            bScanPreview = False
            cmdScanPreview.Image = My.Resources.preview24.ToBitmap
            WBScan.Visible = False
        Else
            bScanPreview = True
            cmdScanPreview.Image = My.Resources.aba
            If sScanFile <> "" Then
                WBScan.Navigate(sScanFile)
            End If
            WBScan.Visible = True
        End If
    End Sub

    Private Sub cmdFindPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFindPreview.Click
        If bFindPreview = True Then
            bFindPreview = False
            cmdFindPreview.Image = My.Resources.preview24.ToBitmap
        Else
            bFindPreview = True
            cmdFindPreview.Image = My.Resources.aba
        End If
        ' Calling the grid's current-cell handler directly redraws the preview in its new on or
        ' off state.
        DataGrid_CurrentCellChanged(Nothing, Nothing)

    End Sub

    Private Sub cmdFilePreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFilePreview.Click
        If bFilePreview = True Then
            bFilePreview = False
            cmdFilePreview.Image = My.Resources.preview24.ToBitmap
        Else
            bFilePreview = True
            cmdFilePreview.Image = My.Resources.aba
        End If
        ' Same refresh for the file grid after its preview flag flips.
        FileDataGrid_CurrentCellChanged(Nothing, Nothing)


    End Sub

    ''' <summary>
    ''' Turns underscores, hyphens, dots and both slashes into spaces, so the keyword split can
    ''' break a path into words. For example, a_b-c.txt becomes a b c txt.
    ''' </summary>
    Private Function CleanFileName(ByVal sFile As String) As String
        sFile = sFile.Replace("_", " ")
        sFile = sFile.Replace("-", " ")
        sFile = sFile.Replace(".", " ")
        sFile = sFile.Replace("\", " ")
        sFile = sFile.Replace("/", " ")
        Return sFile
    End Function
    ''' <summary>
    ''' Shows the message in a modal Alert form, centred on its parent.
    ''' </summary>
    Public Sub AlertMsg(ByVal sMsg As String)
        Dim af As New Alert
        With af
            .lblMsg.Text = sMsg
            .StartPosition = FormStartPosition.CenterParent
            .ShowDialog()
        End With
    End Sub


End Class
