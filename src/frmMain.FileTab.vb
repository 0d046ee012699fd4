' This is the Files tab of the main form, plus some Find-tab helpers. It lists stored documents
' from the DataView fdv, shows the selected document's title, keywords and preview, and lets the
' user rename a document, add or remove keywords and delete documents from the SQLite connection
' cnl. It can also bulk-import a folder's files as new Documents rows, with keywords taken from
' the file names. After each write, the code stores a DocumentUID in iCurrentRow and calls
' RunQuery. LoadFileDataGrid turns that key back into a grid row and then resets it to -1. The
' long loops show the Working panel, call Application.DoEvents between rows, and stop when a
' Cancel button sets the shared bCancelAuto flag.
Imports System.Data.SQLite
Imports System.IO
Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

#Region "FILES"

    ''' <summary>
    ''' Rebuilds the grid's three bound columns from scratch on every load and then rebinds fdv.
    ''' Detaching the DataSource first lets the columns and rows be cleared without the binding
    ''' putting them back.
    ''' </summary>
    Private Sub LoadFileDataGrid()
        Try
            FileDataGrid.DataSource = Nothing
            FileDataGrid.Columns.Clear()
            FileDataGrid.Rows.Clear()

            Dim col As New DataGridViewTextBoxColumn
            With col
                .DataPropertyName = "Title"
                .HeaderText = "Description"
                .Width = 400
                .MinimumWidth = 360
                .SortMode = DataGridViewColumnSortMode.Automatic
            End With
            FileDataGrid.Columns.Add(col)

            col = New DataGridViewTextBoxColumn
            With col
                .DataPropertyName = "Added"
                .HeaderText = "Filed"
                .Width = 120
                .MinimumWidth = 120
            End With
            FileDataGrid.Columns.Add(col)

            col = New DataGridViewTextBoxColumn
            With col
                .DataPropertyName = "TYPE"
                .HeaderText = "TYPE"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 56
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            FileDataGrid.Columns.Add(col)

            FileDataGrid.DataSource = fdv
            ' The PanelFiled buttons are only switched on here when fdv has rows; this method
            ' never switches them off.
            If fdv.Count > 0 Then
                For Each ctl As Control In PanelFiled.Controls
                    If TypeOf (ctl) Is ButtonX Then
                        ctl.Enabled = True
                    End If
                Next
            End If
            ' On entry iCurrentRow holds a DocumentUID, not a row index. Sorting fdv by
            ' DocumentUID lets Find map that key to a row position: UID 42 sitting third in the
            ' sorted view gives 2. An absent key gives -1, so Rows(-1) throws and the empty Catch
            ' skips the reselect. The sort stays on the view afterwards.
            If iCurrentRow <> -1 Then
                Try
                    fdv.Sort = "DocumentUID"
                    iCurrentRow = fdv.Find(iCurrentRow)
                    FileDataGrid.FirstDisplayedScrollingRowIndex = iCurrentRow
                    FileDataGrid.CurrentCell = FileDataGrid.Rows(iCurrentRow).Cells(0)
                Catch
                End Try
            End If
        Catch ex As Exception
            LogIt(ex, True)
        End Try
        ' The reset runs even after an error, so an old key is never reselected on a later load.
        iCurrentRow = -1
    End Sub


    ''' <summary>
    ''' Opens the stored FileName through the shell's file association, from both the button and a
    ''' double-click. Any exception, including having no current row, shows the same message.
    ''' </summary>
    Private Sub FileViewDoc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileView.Click, FileDataGrid.DoubleClick
        Try
            Dim str As String = CStr(fdv(FileDataGrid.CurrentRow.Index).Item("FileName"))
            If File.Exists(str) Then
                Process.Start(str)
            Else
                AlertMsg(sFileNotFound & vbNewLine & str)
            End If
        Catch ex As Exception
            AlertMsg("An error occurred when attempting to display file!" & vbNewLine & _
                     "Please make sure you have a program associated with" & vbNewLine & _
                     "this file type.")
        End Try
    End Sub


    ''' <summary>
    ''' Find-tab counterpart of LoadFileKeyWords. It reads the current row of dv/DataGrid and binds
    ''' the words to dgKeyWords. Both methods assign the shared wdv, so it points at whichever list
    ''' was loaded last.
    ''' </summary>
    Private Sub LoadKeyWords()
        Dim da As SQLiteDataAdapter
        Dim ds As New System.Data.DataSet
        Dim s As String
        Try
            s = "SELECT Word FROM KeyWords WHERE DocumentUID=" & dv(DataGrid.CurrentRow.Index).Item("DocumentUID").ToString
            da = New SQLiteDataAdapter(s, cnl)
            da.Fill(ds, "Words")

            wdv = ds.Tables(0).DefaultView
            With dgKeyWords
                .DataSource = wdv
            End With
            cmdAddKeyWord.Enabled = True
            ' Delete is enabled only while the document has at least one word.
            cmdDeleteKeyWord.Enabled = wdv.Count > 0
        Catch ex As Exception
            LogIt(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected file's keywords, sorted by word, into wdv. The DocumentUID is taken from
    ''' the fdv row that matches the grid's current row index.
    ''' </summary>
    Private Sub LoadFileKeyWords()
        Dim da As SQLiteDataAdapter
        Dim ds As New System.Data.DataSet
        Dim s As String
        Try
            s = "SELECT Word FROM KeyWords WHERE DocumentUID=" & fdv(FileDataGrid.CurrentRow.Index).Item("DocumentUID").ToString & " ORDER BY Word"
            da = New SQLiteDataAdapter(s, cnl)
            da.Fill(ds, "Words")

            wdv = ds.Tables(0).DefaultView
            With dgFileKeyWords
                .DataSource = wdv
            End With
            cmdFileAddKeyWord.Enabled = True
            cmdFileDeleteKeyWord.Enabled = wdv.Count > 0
        Catch ex As Exception
            LogIt(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the keyword grid and disabling both buttons before the reload means that if
    ''' LoadFileKeyWords fails, it logs the error and the buttons stay off. The empty Catch absorbs
    ''' the errors raised while the grid is being rebound and has no current row.
    ''' </summary>
    Private Sub FileDataGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileDataGrid.CurrentCellChanged
        Try
            txtFileTitle.Text = CStr(fdv(FileDataGrid.CurrentRow.Index).Item("Title"))
            dgFileKeyWords.DataSource = Nothing
            cmdFileDeleteKeyWord.Enabled = False
            cmdFileAddKeyWord.Enabled = False

            LoadFileKeyWords()
            ShowPreview(fdv, FileDataGrid)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected documents and their keywords from the database only; the files on disk
    ''' are untouched. The prompt says "file" or "files" depending on how many rows are selected.
    ''' </summary>
    Private Sub cmdFileDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileDelete.Click
        Dim s As String = "Delete selected "
        Dim cmdDel As New SQLiteCommand

        With cmdDel
            .Connection = cnl
            .CommandType = CommandType.Text
        End With

        If FileDataGrid.SelectedRows.Count > 1 Then
            s = s & "files"
        Else
            s = s & "file"
        End If
        s = s & " from database?" & vbNewLine & vbNewLine & "NOTE:  File(s) will NOT be deleted from your computer."

        If YesNo(s, False) Then
            ProgBar.Maximum = FileDataGrid.SelectedRows.Count
            ProgBar.Value = 0
            ProgBar.Visible = True
            Bar1.Refresh()

            bCancelAuto = False
            Working(True, True)
            ' Walks every grid row and acts on the selected ones. r.Index is used directly as an
            ' fdv index because the grid is bound to fdv. Nothing is removed from fdv until the
            ' reload, so the indexes stay valid through the loop.
            For Each r As DataGridViewRow In FileDataGrid.Rows
                If r.Selected Then
                    Try
                        With cmdDel
                            .CommandText = "DELETE FROM Documents WHERE DocumentUID=" & fdv(r.Index).Item("DocumentUID").ToString
                            .ExecuteNonQuery()

                            'Need to delete words.
                            .CommandText = "DELETE FROM KeyWords WHERE DocumentUID=" & fdv(r.Index).Item("DocumentUID").ToString
                            .ExecuteNonQuery()
                        End With
                        Try
                            ' Remembers the UID of the row below the deleted one so the selection
                            ' can land there after the reload. Past the end of fdv the lookup
                            ' throws and -1 is stored. With several rows selected, the last
                            ' selected row's successor is the one kept.
                            iCurrentRow = fdv(r.Index + 1).Item("DocumentUID")
                        Catch
                            iCurrentRow = -1
                        End Try
                    Catch ex As Exception
                        LogIt(ex, True)
                    End Try

                End If
                ' DoEvents lets a Cancel click run and set bCancelAuto before the next row is
                ' processed.
                Application.DoEvents()
                If bCancelAuto Then
                    Exit For
                End If
                ' Advances only for selected rows, matching the Maximum set to the selected count.
                If r.Selected Then ProgBar.Value += 1
            Next
            ProgBar.Visible = False
            Working(False, True)

            ' The reload happens once, after the loop, so the grid shows the final database state.
            IsEmptyDB()
            RunQuery(sFileSQL, fdv, True)
        End If
    End Sub

    Private Sub cmdFileAddKeyWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileAddKeyWord.Click
        'add keyword for selected file.
        Dim i As Integer
        ' The document key and the cleaned word are read before the empty check, so a blank entry
        ' still needs a current row.
        Dim s As String = fdv(FileDataGrid.CurrentRow.Index).Item("DocumentUID").ToString
        Dim newWord As String = Clean(txtFileNewKeyWord.Text)

        If Not txtFileNewKeyWord.Text.Trim = "" Then
            Try
                Dim cmdLook As New SQLiteCommand

                With cmdLook
                    .Connection = cnl
                    .CommandType = CommandType.Text
                    .CommandText = "SELECT DocumentUID FROM KeyWords WHERE Word=@Word AND DocumentUID=" & s
                    .Parameters.AddWithValue("@Word", newWord)
                End With
                ' ExecuteScalar returns Nothing when no match exists, and assigning that to an
                ' Integer gives 0, so 0 means the word is not yet stored for this document.
                i = cmdLook.ExecuteScalar

                If i = 0 Then
                    ' cmdLook is reused for the insert, so its @Word parameter still holds
                    ' newWord. Unlike AddWord, the word is not upper-cased here.
                    With cmdLook
                        .Connection = cnl
                        .CommandType = CommandType.Text
                        .CommandText = "INSERT INTO KeyWords(DocumentUID,Word) VALUES(" & s & ",@Word)"
                        .ExecuteNonQuery()
                    End With
                    txtFileNewKeyWord.Text = ""
                    Saved()
                    LoadFileKeyWords()
                Else
                    Flash("Word is already in list!", False, False, 800)
                End If
            Catch ex As Exception
                LogIt(ex, True)
            End Try
        End If
    End Sub

    Private Sub cmdFileDeleteKeyWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileDeleteKeyWord.Click
        ' Requires more than one grid row, so the final remaining word can never be deleted.
        If dgFileKeyWords.RowCount > 1 Then
            If YesNo("Deleted selected word?", False) Then
                Try
                    Dim cmdDelete As New SQLiteCommand

                    With cmdDelete
                        .Connection = cnl
                        .CommandType = CommandType.Text
                        ' The DocumentUID comes from the selected file row; the word comes from
                        ' the keyword grid's current cell.
                        .CommandText = "DELETE FROM KeyWords WHERE DocumentUID=" & fdv(FileDataGrid.CurrentRow.Index).Item("DocumentUID") & " AND Word=@Word"
                        .Parameters.AddWithValue("@Word", dgFileKeyWords.CurrentCell.Value.ToString)
                        .ExecuteNonQuery()
                    End With
                    Deleted()
                    LoadFileKeyWords()
                Catch ex As Exception
                    LogIt(ex, True)
                End Try
            End If
        Else
            InfoBox("Cannot delete last key word!")
        End If
    End Sub

    ''' <summary>
    ''' Saves the edited title, then turns each space- or backslash-separated part longer than one
    ''' character into an upper-case keyword. For example, "Tax\Home Return A" adds TAX, HOME and
    ''' RETURN, and skips "A". Existing keywords are kept.
    ''' </summary>
    Private Sub cmdFileSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileSave.Click
        Dim sWords As String
        Dim sa() As String
        Dim cmdSave As SQLiteCommand
        If txtFileTitle.Text.Trim <> "" Then
            Try
                cmdSave = New SQLiteCommand

                With cmdSave
                    .Connection = cnl
                    .CommandType = CommandType.Text
                    .CommandText = "UPDATE Documents SET Title=@Title WHERE DocumentUID=" & fdv(FileDataGrid.CurrentRow.Index).Item("DocumentUID").ToString
                    .Parameters.AddWithValue("@Title", txtFileTitle.Text)
                    .ExecuteNonQuery()
                End With
                ' Backslashes are turned into spaces so that folder-style titles split into
                ' separate words.
                sWords = txtFileTitle.Text.Replace("\", " ")
                sa = Split(sWords, " ")
                For Each s As String In sa
                    If s.Length > 1 Then
                        ' cmdSave is handed to AddWord, which clears the @Title parameter before
                        ' its own queries.
                        AddWord(cmdSave, s.ToUpper, fdv(FileDataGrid.CurrentRow.Index).Item("DocumentUID"))
                    End If
                Next
                Saved()
                ' The UID is read before RunQuery replaces fdv's contents, so the saved row can be
                ' reselected afterwards.
                iCurrentRow = fdv(FileDataGrid.CurrentRow.Index).Item("DocumentUID")
                RunQuery(sFileSQL, fdv, True)
            Catch ex As Exception
                LogIt(ex, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds one keyword to a document unless that document already has it. It reuses the caller's
    ''' command and connection, and clears the parameters before each statement. The ? placeholders
    ''' are bound in the order the parameters are added.
    ''' </summary>
    Private Sub AddWord(ByVal cmd As SQLiteCommand, ByVal sWord As String, ByVal iID As Integer)
        If sWord.Trim <> "" Then
            sWord = Clean(sWord)
            Dim i As Integer
            Try
                With cmd
                    .Parameters.Clear()
                    .CommandText = "SELECT DocumentUID FROM KeyWords WHERE Word=? AND DocumentUID=" & iID.ToString
                    .Parameters.AddWithValue("Word", sWord)
                End With
                i = cmd.ExecuteScalar

                ' As in cmdFileAddKeyWord_Click, a Nothing result from ExecuteScalar becomes 0,
                ' meaning no existing row was found.
                If i = 0 Then
                    With cmd
                        .Parameters.Clear()
                        .CommandType = CommandType.Text
                        .CommandText = "Insert Into KeyWords (DocumentUID, Word) Values (?, ?)"
                        .Parameters.AddWithValue("DocumentUID", iID)
                        .Parameters.AddWithValue("Word", sWord.ToUpper)
                    End With
                    cmd.ExecuteNonQuery()
                End If
            Catch ex As Exception
                LogIt(ex, True)
            End Try
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Opens the path held in sFileName, which cmdReplace_Click also sets.
    ''' </summary>
    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        If File.Exists(sFileName) Then
            Process.Start(sFileName)
        Else
            AlertMsg(sFileNotFound & vbNewLine & sFileName)
        End If
    End Sub

    ''' <summary>
    ''' Collects one line per failed check into s and shows them in a single box. The result is True
    ''' only when no check has added a message.
    ''' </summary>
    Private Function IsScanOk() As Boolean
        Dim s As String = ""

        If txtScanTitle.Text.Trim = "" Then
            s = s & "No Title/Description!" & vbNewLine
        End If

        If s.Length > 0 Then
            InfoBox(s)
        End If

        Return s.Length = 0
    End Function

    ''' <summary>
    ''' Points the Find tab's current document at a newly chosen file. The database stores the
    ''' FixFileName form of the path, while txtFile and sFileName keep the raw dialog path. The row
    ''' is then reselected by UID after RunQuery.
    ''' </summary>
    Private Sub cmdReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReplace.Click
        Dim dlg As New OpenFileDialog

        If dlg.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txtFile.Text = dlg.FileName
            sFileName = dlg.FileName
            Dim cmd As New SQLiteCommand

            With cmd
                .Connection = cnl
                .CommandType = CommandType.Text
                .CommandText = "UPDATE Documents SET Filename=@Filename WHERE DocumentUID=" & dv(DataGrid.CurrentRow.Index).Item("DocumentUID").ToString
                .Parameters.AddWithValue("@Filename", FixFileName(dlg.FileName, True))
                .ExecuteNonQuery()
            End With

            Saved()
            iCurrentRow = dv.Item(DataGrid.CurrentRow.Index)("DocumentUID")
            RunQuery(sSQL, dv, True)
        End If
    End Sub

    ''' <summary>
    ''' Fills a frmDetails from the selected fdv row and shows it modally. The form is disposed
    ''' explicitly because a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub cmdDetailsFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDetailsFile.Click
        Dim f As New frmDetails
        Dim s As String = fdv(FileDataGrid.CurrentRow.Index).Item("Filename").ToString

        If File.Exists(s) Then
            With f
                .sFile = s
                .txtID.Text = fdv(FileDataGrid.CurrentRow.Index).Item("DocumentUID").ToString
                .txtTitle.Text = fdv(FileDataGrid.CurrentRow.Index).Item("Title").ToString
                .txtType.Text = fdv(FileDataGrid.CurrentRow.Index).Item("Type").ToString
                .txtAdded.Text = fdv(FileDataGrid.CurrentRow.Index).Item("Added").ToString
                .ShowDialog()
                .Dispose()
            End With
        Else
            AlertMsg(sFileNotFound & vbNewLine & fdv(FileDataGrid.CurrentRow.Index).Item("Filename").ToString)
        End If
    End Sub

    ''' <summary>
    ''' Same as cmdDetailsFile_Click, but reads from dv and the Find tab's DataGrid.
    ''' </summary>
    Private Sub cmdDetailsFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDetailsFind.Click
        Dim f As New frmDetails
        Dim sFile As String = dv(DataGrid.CurrentRow.Index).Item("Filename")
        If File.Exists(sFile) Then
            With f
                .sFile = sFile
                .txtID.Text = dv(DataGrid.CurrentRow.Index).Item("DocumentUID").ToString
                .txtTitle.Text = dv(DataGrid.CurrentRow.Index).Item("Title").ToString
                .txtType.Text = dv(DataGrid.CurrentRow.Index).Item("Type").ToString
                .txtAdded.Text = dv(DataGrid.CurrentRow.Index).Item("Added").ToString
                .ShowDialog()
                .Dispose()
            End With
        Else
            AlertMsg(sFileNotFound & vbNewLine & CStr(dv(DataGrid.CurrentRow.Index).Item("Filename")))
        End If
    End Sub

    ''' <summary>
    ''' Uses sExt as both the description and the pattern in the "description|pattern" form of a
    ''' file-dialog Filter string; "*.pdf" gives "*.pdf|*.pdf".
    ''' </summary>
    Private Function MakeFilter() As String
        Dim s As String = sExt

        Return s & "|" & s
    End Function

    ''' <summary>
    ''' Pressing Enter in a search box runs the same search as the Find button.
    ''' </summary>
    Private Sub txtKWord1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKWord1.KeyUp
        If e.KeyCode = Keys.Enter Then
            cmdFind_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    Private Sub cmdGoTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGoTo.Click
        Dim sFile As String = dv(DataGrid.CurrentRow.Index).Item("Filename").ToString

        If File.Exists(sFile) Then
            ' The explorer /select switch opens the containing folder with the file highlighted.
            ' The quotes keep a path that contains spaces as one argument.
            Process.Start("explorer.exe", "/select, """ & sFile & """")
        Else
            AlertMsg(sFileNotFound & vbNewLine & sFile)
        End If
    End Sub

    ''' <summary>
    ''' Imports only the files directly inside sDir, because GetFiles does not recurse. Files that
    ''' IsDupe reports as already stored are skipped. When bLoop is True, the reload and summary are
    ''' skipped and the count is added to iLoopCount instead, for a caller that imports several
    ''' folders in one run.
    ''' </summary>
    Private Sub FileUm(ByVal sDir As String, Optional ByVal bLoop As Boolean = False)
        Dim di As DirectoryInfo = New DirectoryInfo(sDir)
        Dim fa() As FileInfo = di.GetFiles
        Dim cmdFile As New SQLiteCommand
        Dim s As String = ""
        Dim fi As FileInfo
        Dim sType, sWords As String
        Dim sa() As String
        Dim sPath As String
        Dim DocumentID As Integer
        Dim iCount As Integer = 0

        bCancelAuto = False

        Working(True, True)
        ProgBar.Minimum = 0
        ProgBar.Maximum = fa.Length
        ProgBar.Value = 0
        ProgBar.Visible = True
        Bar1.Refresh()
        For Each fi In fa
            sPath = fi.FullName
            sType = Path.GetExtension(sPath).ToUpper.Replace(".", "")
            ' For C:\Docs\Bills\gas.pdf the title choices are: 0 gives "Bills\gas.pdf", 1 gives
            ' "gas.pdf", and 2 gives the full path. Any other index leaves s as it was after the
            ' previous file.
            Select Case cboTitle.SelectedIndex
                Case 0
                    s = Path.GetDirectoryName(sPath)
                    s = s.Substring(s.LastIndexOf(Path.DirectorySeparatorChar) + 1) & "\" & Path.GetFileName(sPath)
                Case 1
                    s = Path.GetFileName(sPath)
                Case 2
                    s = fi.FullName
            End Select
            sWords = CleanFileName(sPath)
            sa = Split(sWords, " ")
            Try
                If Not IsDupe(FixFileName(fi.FullName, True)) Then
                    With cmdFile
                        .Connection = cnl
                        .CommandType = CommandType.Text
                        .Parameters.Clear()
                        .CommandText = "Insert Into Documents (Title, Filename,Type,Added) Values (?, ?,?,?)"
                        ' The title is stored wrapped in literal double quotes.
                        .Parameters.AddWithValue("Title", """" & s.Trim & """")
                        .Parameters.AddWithValue("Filename", FixFileName(fi.FullName, True))
                        .Parameters.AddWithValue("Type", sType)
                        .Parameters.AddWithValue("Added", Now)
                        .ExecuteNonQuery()

                        ' Asked on the same connection straight after the insert, this returns the
                        ' new row's rowid, which is then used as the DocumentUID for its keywords.
                        .CommandText = "SELECT last_insert_rowid()"
                        DocumentID = .ExecuteScalar
                    End With
                    For Each s1 As String In sa
                        ' Only file-name words longer than two characters become keywords.
                        If s1.Trim.Length > 2 Then
                            AddWord(cmdFile, s1.ToUpper, DocumentID)
                        End If
                    Next
                    iCount += 1
                End If
            Catch ex As Exception
                LogIt(ex, True)
                ' An error on any file logs it and stops the whole import, not just that file.
                Exit For
            End Try
            Application.DoEvents()
            If bCancelAuto Then
                ' bLoop is a local copy, so clearing it only makes this call show its summary and
                ' reload. bCancelAuto stays True for the caller to read.
                bLoop = False
                Exit For
            End If
            ' Tracks files added rather than files visited, so skipped duplicates leave the bar
            ' short of Maximum.
            ProgBar.Value = iCount
        Next
        ProgBar.Visible = False
        Working(False, True)
        If Not bLoop Then
            RunQuery(sFileSQL, fdv, True)
            InfoBox("Finished - " & iCount.ToString & " Files added.")
        Else
            iLoopCount += iCount
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides the Files or Find working panel. Refresh and Wait(100) let the panel paint
    ''' before a long loop occupies the thread. The Double results of the divisions are rounded when
    ''' assigned: a form width of 800 and a panel width of 300 give Left = 400 - 150 - 48 = 202.
    ''' </summary>
    Private Sub Working(ByVal bOnOff As Boolean, ByVal bFile As Boolean)
        If bFile Then
            PanelWorking.Left = ((Me.Width / 2) - (PanelWorking.Width / 2)) - 48
            PanelWorking.Top = ((FilePreviewPanel.Height / 2) - (PanelWorking.Height / 2))
            PanelWorking.Visible = bOnOff
            Me.Refresh()
            Wait(100)
        Else

            PanelFindWorking.Left = ((Me.Width / 2) - (PanelWorking.Width / 2)) - 40
            PanelFindWorking.Top = ((FindPreviewPanel.Height / 2) - (PanelWorking.Height / 2))
            PanelFindWorking.Visible = bOnOff
            Me.Refresh()
            Wait(100)
        End If
    End Sub

    ''' <summary>
    ''' The Cancel buttons of the Working panels; the loops read bCancelAuto between rows.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindCancel.Click, btnFileCancel.Click
        bCancelAuto = True
    End Sub

    ''' <summary>
    ''' Cancelling the folder dialog leaves SelectedPath empty, so the current folder text is kept.
    ''' </summary>
    Private Sub txtFolder_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFolder.ButtonCustomClick
        Dim dlg As New FolderBrowserDialog

        dlg.ShowDialog()
        If Not dlg.SelectedPath = "" Then
            txtFolder.Text = dlg.SelectedPath
        End If
    End Sub

    Private Sub cmdAutoFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAutoFile.Click
        If txtFolder.Text.Trim <> "" Then
            ' With subfolders checked, the trimmed path goes to Looper with bLoop True; otherwise
            ' only the folder itself is imported.
            If chkSubs.Checked Then
                Looper(txtFolder.Text.Trim, True)
            Else
                FileUm(txtFolder.Text, False)
            End If
        Else
            Flash("No folder selected!", False, False, 800)
        End If
    End Sub

    ''' <summary>
    ''' The other keyword boxes share the Enter-to-search behaviour.
    ''' </summary>
    Private Sub txtKWords_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKWord4.KeyUp, txtKWord3.KeyUp, txtKWord2.KeyUp
        If e.KeyCode = Keys.Enter Then
            cmdFind_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the ID box also runs the search.
    ''' </summary>
    Private Sub txtID_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID.KeyUp
        If e.KeyCode = Keys.Enter Then
            cmdFind_Click(Nothing, Nothing)
            e.Handled = True
        End If
    End Sub

End Class
