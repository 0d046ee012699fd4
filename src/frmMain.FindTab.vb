' Searches, displays and edits a SQLite document index, and files new documents into it. RunQuery
' fills a DataView from a query and clears the grids and panel buttons for the selected TC tab. It
' then hands the view to LoadDataGrid or LoadFileDataGrid. Moving through the grid loads that
' document's keywords and a preview, and the buttons open, export, retitle or delete documents,
' edit keywords, or file a new one, all through the shared connection cnl. After an edit they
' usually re-run sSQL, and iCurrentRow carries a DocumentUID across that re-query so LoadDataGrid
' can reselect the row before resetting it to -1.
Imports System.Data.SQLite
Imports System.Runtime.InteropServices
Imports System.IO
Imports DevComponents.Editors
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports System.ComponentModel
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

#Region " Main Search "

    ''' <summary>
    ''' dv is ByRef, so the caller's view field is replaced by the new result. Any exception,
    ''' including a malformed query, shows a single "Invalid search expression" message and returns.
    ''' </summary>
    Sub RunQuery(ByVal sSQL As String, ByRef dv As DataView, Optional ByVal bNoMsg As Boolean = False)
        Try
            ' A search box holding exactly *.* ignores sSQL and lists every document from sSQLBase
            ' in title order.
            If txtGoogle.Text.Trim = "*.*" Then sSQL = sSQLBase & vbCrLf & " ORDER BY Title ASC"
            Dim a As New SQLiteDataAdapter(sSQL, cnl)
            Dim dx As New DataSet
            ' Clearing happens before Fill, so a query that fails or returns nothing leaves no
            ' stale rows, match count or enabled buttons on the current tab.
            If TC.SelectedTabIndex = 0 Then
                DataGrid.DataSource = Nothing
                dgKeyWords.DataSource = Nothing
                txtMatches.Text = "0"
                For Each ctl As Control In PanelFound.Controls
                    If TypeOf ctl Is ButtonX Then ctl.Enabled = False
                Next
                For Each ctl As Control In PanelFindKeyWords.Controls
                    If TypeOf ctl Is ButtonX Then ctl.Enabled = False
                Next
            Else
                FileDataGrid.DataSource = Nothing
                dgFileKeyWords.DataSource = Nothing
                For Each ctl As Control In PanelFiled.Controls
                    If TypeOf ctl Is ButtonX Then ctl.Enabled = False
                Next
                For Each ctl As Control In PanelFiledKeyWords.Controls
                    If TypeOf ctl Is ButtonX Then ctl.Enabled = False
                Next
            End If
            a.Fill(dx, "Documents")
            dv = dx.Tables(0).DefaultView
            If dv.Count > 0 Then
                ' Rows are shown by title, but LoadDataGrid may re-sort the same view by
                ' DocumentUID when it has a row to reselect.
                dv.Sort = "Title"
                If Not bNoMsg Then Flash(CStr(dv.Count) & " Documents found.", False, False, 800)
                ' Index 1 loads the file grid; any other index loads DataGrid.
                If TC.SelectedTabIndex = 1 Then
                    LoadFileDataGrid()
                Else
                    LoadDataGrid()
                End If
            Else
                ' With no rows, the preview controls for the current tab are hidden so the last
                ' document's preview does not linger.
                If Not bNoMsg Then Flash("No matches found!", True, False, 1600)
                If TC.SelectedTabIndex = 0 Then
                    PBF.Visible = False
                    WB.Visible = False
                    txtPreview.Visible = False
                Else
                    PB.Visible = False
                    WBF.Visible = False
                    txtFilePreview.Visible = False
                End If
            End If
        Catch exp As Exception
            ErrorMsg("Invalid search expression!")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Binds the dv field, not a parameter, so RunQuery must have replaced dv first. Buttons in
    ''' PanelFound are re-enabled only when the view has rows.
    ''' </summary>
    Sub LoadDataGrid()
        Dim dgc As DataGridViewTextBoxColumn
        Try

            ' The columns are rebuilt on every call, so they must be cleared first or each search
            ' would add three more.
            DataGrid.Columns.Clear()
            DataGrid.DataSource = Nothing
            DataGrid.TopLeftHeaderCell.Value = "ID#"
            dgc = New DataGridViewTextBoxColumn()
            With dgc
                .DataPropertyName = "Title"
                .HeaderText = "Description"
                .MinimumWidth = 380

                .SortMode = DataGridViewColumnSortMode.Automatic
            End With
            DataGrid.Columns.Add(dgc)
            dgc = New DataGridViewTextBoxColumn()
            With dgc
                .DataPropertyName = "Added"
                .HeaderText = "Filed"
                .Width = 120
                .MinimumWidth = 120
            End With
            DataGrid.Columns.Add(dgc)
            dgc = New DataGridViewTextBoxColumn()
            With dgc
                .DataPropertyName = "TYPE"
                .HeaderText = "TYPE"
                .HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Width = 56
                .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            DataGrid.Columns.Add(dgc)
            DataGrid.DataSource = dv
            txtMatches.Text = dv.Count.ToString
            If dv.Count > 0 Then
                For Each ctl As Control In PanelFound.Controls
                    If TypeOf ctl Is ButtonX Then ctl.Enabled = True
                Next
            End If
            ' iCurrentRow holds a DocumentUID, not a row index. The view is sorted by DocumentUID
            ' so Find can locate it, and the returned position drives scrolling and selection. For
            ' example, UID 42 found at position 5 scrolls to and selects row 5. If the UID is
            ' gone, Find returns -1, the assignment throws, and the empty Catch leaves no row
            ' selected.
            If iCurrentRow <> -1 Then
                Try
                    dv.Sort = "DocumentUID"
                    iCurrentRow = dv.Find(iCurrentRow)
                    DataGrid.FirstDisplayedScrollingRowIndex = iCurrentRow
                    DataGrid.CurrentCell = DataGrid.Rows(iCurrentRow).Cells(0)
                Catch
                End Try
            End If
        Catch exp As Exception
            LogIt(exp, True)
        End Try
        ' Reset on every path so a stale UID cannot reselect a row on a later load.
        iCurrentRow = -1
    End Sub

#End Region

#Region " Cell Changed "

    ''' <summary>
    ''' The grid row index is used directly as a dv position, which holds because the grid is bound
    ''' to dv in the same order. Process.Start opens the file with the program associated with its
    ''' type, and a missing association lands in the Catch message.
    ''' </summary>
    Private Sub ViewDoc(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click, DataGrid.DoubleClick
        Try
            Dim sFileName As String = dv.Item(DataGrid.CurrentRow.Index)("FileName")
            If IO.File.Exists(sFileName) Then
                Process.Start(sFileName)
            Else
                AlertMsg(sFileNotFound & vbCrLf & _
                         dv.Item(DataGrid.CurrentRow.Index)("FileName"))
            End If
        Catch exp As Exception
            AlertMsg("An error occurred when attempting to open file!" & vbCrLf & _
                     "Please make sure you have a program associated with" & vbCrLf & _
                     "this file type.")
        End Try
    End Sub

    ''' <summary>
    ''' Clears all search inputs and results, with each AndOr selector back at index 1. IsEmptyDB
    ''' also calls it with Nothing arguments after the last document is removed.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Try
            dgKeyWords.DataSource = Nothing
            For Each ctl As Control In PanelFound.Controls
                If TypeOf ctl Is ButtonX Then ctl.Enabled = False
            Next
            txtKWord1.Text = ""
            txtKWord2.Text = ""
            txtKWord3.Text = ""
            txtKWord4.Text = ""
            AndOr1.SelectedIndex = 1
            AndOr2.SelectedIndex = 1
            AndOr3.SelectedIndex = 1
            txtID.Text = ""
            txtGoogle.Text = ""
            txtFindTitle.Text = ""
            DataGrid.DataSource = Nothing
            DataGrid.Refresh()
            txtMatches.Text = "0"
            txtGoogle.Focus()
            txtPreview.Visible = False
            WB.Visible = False
            PBF.Visible = False
        Catch exp As Exception
            LogIt(exp, True)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the current document's keywords in word order into wdv. The add and delete keyword
    ''' buttons are enabled only when the load succeeds. Errors are swallowed, so those buttons keep
    ''' whatever state the caller set.
    ''' </summary>
    Private Sub LoadFindKeyWords()
        Dim da As SQLiteDataAdapter
        Dim ds As New DataSet
        Dim sSQL As String
        Try
            sSQL = "SELECT Word FROM KeyWords WHERE DocumentUID=" & dv.Item(DataGrid.CurrentRow.Index)("DocumentUID").ToString & " ORDER BY Word"
            da = New SQLiteDataAdapter(sSQL, cnl)
            da.Fill(ds, "Words")

            wdv = ds.Tables(0).DefaultView
            With dgKeyWords
                .DataSource = wdv
            End With
            cmdAddKeyWord.Enabled = True
            cmdDeleteKeyWord.Enabled = True
        Catch exp As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every current-cell move, including the moves caused by binding. When there is no
    ''' current row the first line throws, and the empty Catch leaves the title and keyword panes
    ''' untouched.
    ''' </summary>
    Private Sub DataGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid.CurrentCellChanged
        Try
            txtFindTitle.Text = dv.Item(DataGrid.CurrentRow.Index)("Title")

            dgKeyWords.DataSource = Nothing
            ' Both keyword buttons are disabled here and only re-enabled by a successful
            ' LoadFindKeyWords, so a failed load leaves them off.
            cmdDeleteKeyWord.Enabled = False
            cmdAddKeyWord.Enabled = False
            LoadFindKeyWords()
            ShowPreview(dv, DataGrid)
        Catch exp As Exception
        End Try
    End Sub

#End Region

#Region " Clicks "

    ''' <summary>
    ''' Removes each selected document and its keywords from the database only; files on disk stay.
    ''' One command object is reused for every DELETE.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim sMsg As String = "Delete selected "
        Dim RowX As DataGridViewRow
        Dim cmd As New SQLiteCommand
        With cmd
            .Connection = cnl
            .CommandType = CommandType.Text
        End With
        If DataGrid.SelectedRows.Count > 1 Then
            sMsg &= "files"
        Else
            sMsg &= "file"
        End If
        sMsg &= " from database?" & vbCrLf & vbCrLf & "NOTE:  File(s) will NOT be deleted from your computer."
        If YesNo(sMsg, False) Then 'NO NOT DELETE FILE!!!!!!!!!!!
            bCancelAuto = False
            ProgBar.Minimum = 0
            ProgBar.Maximum = DataGrid.SelectedRows.Count
            ProgBar.Value = 0
            ProgBar.Visible = True
            Bar1.Refresh()
            Working(True, False)
            ' All grid rows are walked, not SelectedRows, so RowX.Index stays a valid dv position
            ' for reading each row's DocumentUID.
            For Each RowX In DataGrid.Rows
                If RowX.Selected Then
                    Try
                        With cmd
                            .CommandText = "DELETE FROM Documents WHERE DocumentUID=" & dv.Item(RowX.Index)("DocumentUID").ToString
                            .ExecuteNonQuery()
                            .CommandText = "DELETE FROM KeyWords WHERE DocumentUID=" & dv.Item(RowX.Index)("DocumentUID").ToString
                            .ExecuteNonQuery()
                            Try
                                ' Remembers the UID of the row just after the deleted one so the
                                ' re-query reselects a neighbour. With several rows selected, the
                                ' last deletion wins. Deleting the final row indexes past the end,
                                ' and iCurrentRow becomes -1.
                                iCurrentRow = dv.Item(RowX.Index + 1)("DocumentUID")
                            Catch
                                iCurrentRow = -1
                            End Try
                        End With
                    Catch exp As Exception
                        LogIt(exp, True)
                    End Try
                End If
                ' DoEvents is the only point at which bCancelAuto can change, because the loop
                ' itself never sets it.
                Application.DoEvents()
                If bCancelAuto Then Exit For
                ' Only selected rows advance the bar, matching the Maximum set from
                ' SelectedRows.Count.
                If RowX.Selected Then ProgBar.Value += 1
            Next
            Working(False, False)
            ' The empty check runs before the refresh so the form is reset when nothing is left.
            IsEmptyDB()
            RunQuery(sSQL, dv, True)
        End If
    End Sub

    ''' <summary>
    ''' Adds the cleaned word to the current document unless that pair already exists. The empty
    ''' test looks at the raw text, not at the cleaned word.
    ''' </summary>
    Private Sub cmdAddKeyWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddKeyWord.Click
        Dim sWord As String = Clean(txtNewWord.Text)
        Dim ID As Integer
        If txtNewWord.Text.Trim = "" Then Exit Sub
        Try
            Dim cmd As New SQLiteCommand
            With cmd
                .Connection = cnl
                .CommandType = CommandType.Text
                .CommandText = "SELECT DocumentUID FROM KeyWords WHERE Word=@Word AND DocumentUID=@DocumentUID"
                .Parameters.AddWithValue("@Word", sWord)
                .Parameters.AddWithValue("@DocumentUID", dv.Item(DataGrid.CurrentRow.Index)("DocumentUID"))
                ' ExecuteScalar returns Nothing when no row matches, which converts to 0 for an
                ' Integer. So 0 means the word is not on file.
                ID = .ExecuteScalar
            End With
            If ID = 0 Then 'Not on file
                With cmd
                    .Connection = cnl
                    .CommandType = CommandType.Text
                    ' The INSERT reuses the @Word and @DocumentUID parameters still bound from the
                    ' SELECT.
                    .CommandText = "INSERT INTO KeyWords(DocumentUID,Word) VALUES(@DocumentUID,@Word)"
                    .ExecuteNonQuery()
                End With
                txtNewWord.Text = ""
                Saved()
                LoadFindKeyWords()
            Else
                Flash("Word already in list!", False, False, 800)
            End If
        Catch exp As Exception
            LogIt(exp, True)
        End Try
    End Sub

    ''' <summary>
    ''' Counts documents, and when none remain, deletes the Documents row from sqlite_sequence so
    ''' SQLite AUTOINCREMENT restarts numbering at 1.
    ''' </summary>
    Private Sub IsEmptyDB()
        Dim cmd As New SQLiteCommand
        Dim iCount As Integer
        With cmd
            .Connection = cnl
            .CommandType = CommandType.Text
            .CommandText = "SELECT COUNT(DocumentUID) From Documents"
        End With
        iCount = cmd.ExecuteScalar
        If iCount = 0 Then
            With cmd
                .CommandText = "delete from sqlite_sequence where name='Documents'"
                .ExecuteNonQuery()
            End With
            cmdNew_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cmdDeleteKeyWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteKeyWord.Click
        ' Deletion proceeds only while the keyword grid has more than one row.
        If dgKeyWords.RowCount > 1 Then
            If YesNo("Deleted selected word?", False) Then
                Try
                    Dim cmd As New SQLiteCommand
                    With cmd
                        .Connection = cnl
                        .CommandType = CommandType.Text
                        .CommandText = "DELETE FROM KeyWords WHERE DocumentUID=@DocumentUID AND Word=@Word"
                        .Parameters.AddWithValue("@DocumentUID", dv.Item(DataGrid.CurrentRow.Index)("DocumentUID"))
                        ' The word removed is the text of the keyword grid's current cell, paired
                        ' with the selected document's UID.
                        .Parameters.AddWithValue("@Word", dgKeyWords.CurrentCell.Value.ToString)
                        .ExecuteNonQuery()
                        Deleted()
                        LoadFindKeyWords()
                    End With
                Catch exp As Exception
                    LogIt(exp, True)
                End Try
            End If
        Else
            InfoBox("Cannot delete last key word!")
        End If
    End Sub

    ''' <summary>
    ''' Saves the edited title, then indexes each title word longer than one character, uppercased.
    ''' Backslashes count as spaces, so "Tax\Bills A report" adds TAX, BILLS and REPORT but skips
    ''' "A".
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim x As Integer
        Dim sTitle As String
        Dim sWords() As String
        Dim cmd As SQLiteCommand
        If txtFindTitle.Text.Trim = "" Then Exit Sub
        Try
            cmd = New SQLiteCommand
            With cmd
                .Connection = cnl
                .CommandType = CommandType.Text
                .CommandText = "UPDATE Documents SET Title=@Title WHERE DocumentUID=" & dv.Item(DataGrid.CurrentRow.Index)("DocumentUID").ToString
                .Parameters.AddWithValue("@Title", txtFindTitle.Text)
                .ExecuteNonQuery()
                ' Clears the @Title binding so AddWord gets the command with no leftover
                ' parameters.
                .Parameters.Clear()
            End With
            sTitle = txtFindTitle.Text.Replace("\", " ")
            sWords = Split(sTitle, " ")
            For x = 0 To sWords.Length - 1
                If sWords(x).Length > 1 Then
                    AddWord(cmd, sWords(x).ToUpper, CInt(dv.Item(DataGrid.CurrentRow.Index)("DocumentUID")))
                End If
            Next
            Saved()
            ' The saved document's UID is stored so the re-query below reselects it.
            iCurrentRow = dv.Item(DataGrid.CurrentRow.Index)("DocumentUID")
            RunQuery(sSQL, dv, True)
        Catch exp As Exception
            LogIt(exp, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected document to a location chosen in a save dialog.
    ''' </summary>
    Private Sub cmdExport_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim ofd As New SaveFileDialog
        Dim sFile As String = dv.Item(DataGrid.CurrentRow.Index)("FileName")
        Dim sType As String = ""
        Try
            ' Mid is 1-based and LastIndexOf is 0-based, so the result keeps the dot. For
            ' "C:\d\a.pdf" the dot is at 6, Mid starts at 7 and gives ".pdf". With no dot, Mid(s,
            ' 0) throws, and sType stays empty.
            sType = Mid(sFile, sFile.LastIndexOf(".") + 1)
        Catch
        End Try
        ofd.FileName = sFile
        ofd.Filter = sType & "|" & sType
        If sLastFolder = "" Then
            ofd.InitialDirectory = sMyDocuments
        Else
            ofd.InitialDirectory = sLastFolder
        End If
        If ofd.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            ' The chosen folder is kept in sLastFolder, which both file dialogs in this form use
            ' as their starting folder.
            sLastFolder = ofd.FileName.Substring(0, ofd.FileName.LastIndexOf("\"))
            Try
                ' File.Copy without overwrite throws on an existing target, so the old file is
                ' deleted first, unless it is the document itself: that copy fails and says so.
                If IO.File.Exists(ofd.FileName) AndAlso StrComp(ofd.FileName, sFile, CompareMethod.Text) <> 0 Then
                    IO.File.Delete(ofd.FileName)
                End If
                IO.File.Copy(sFile, ofd.FileName)
                Flash("File exported.", False, False, 800)
            Catch exp As Exception
                LogIt(exp, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Files the chosen document after IsOk passes and IsDupe finds no row for the normalized name.
    ''' The type is the extension uppercased without its dot, so "report.pdf" gives "PDF".
    ''' </summary>
    Private Sub FileIt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFileFile.Click
        Dim cmd As New SQLiteCommand
        Dim sWord As String
        Dim iDoc As Integer
        Dim sType As String = ""
        Dim sFileTitle As String = ""

        If IsOk() Then
            sType = IO.Path.GetExtension(sFileName).ToUpper.Replace(".", "")
            Try
                If Not IsDupe(FixFileName(sFileName, True)) Then
                    With cmd
                        .Connection = cnl
                        .CommandType = CommandType.Text
                        ' The ? placeholders are bound in the order the parameters are added. The
                        ' title is stored wrapped in double quotes.
                        .CommandText = "Insert Into Documents (Title, Filename,Type,Added) Values (?, ?,?,?)"
                        .Parameters.AddWithValue("Title", ControlChars.Quote & txtTitle.Text & ControlChars.Quote)
                        .Parameters.AddWithValue("Filename", FixFileName(sFileName, True))
                        .Parameters.AddWithValue("Type", sType)
                        .Parameters.AddWithValue("Added", Now)
                        .ExecuteNonQuery()
                    End With
                    With cmd
                        ' last_insert_rowid on the same connection returns the DocumentUID just
                        ' created, which every AddWord call below uses.
                        .CommandText = "SELECT last_insert_rowid()"
                        iDoc = .ExecuteScalar
                    End With
                    ' The four keyword boxes are passed as typed. Only title and file-name words
                    ' are uppercased and filtered.
                    AddWord(cmd, txtKeyWord1.Text, iDoc)
                    AddWord(cmd, txtKeyWord2.Text, iDoc)
                    AddWord(cmd, txtKeyWord3.Text, iDoc)
                    AddWord(cmd, txtKeyWord4.Text, iDoc)
                    Dim sWords() As String = Split(txtTitle.Text, " ")
                    For Each sWord In sWords
                        ' Only words longer than two characters after trimming are indexed, so "My
                        ' tax return" adds TAX and RETURN but skips "My".
                        If sWord.Trim.Length > 2 Then
                            AddWord(cmd, sWord.ToUpper, iDoc)
                        End If
                    Next
                    sFileTitle = CleanFileName(sFileName)
                    sWords = Split(sFileTitle, " ")
                    For Each sWord In sWords
                        If sWord.Trim.Length > 2 Then
                            AddWord(cmd, sWord.ToUpper, iDoc)
                        End If
                    Next
                    txtFileTitle.Text = ""
                    txtTitle.Text = ""
                    txtKeyWord1.Text = Nothing
                    txtKeyWord2.Text = Nothing
                    txtKeyWord3.Text = Nothing
                    txtKeyWord4.Text = Nothing
                    Flash("Filed", False, False, 800)
                    ' Refreshes the filed list through sFileSQL into fdv without a count message.
                    RunQuery(sFileSQL, fdv, True)
                Else
                    Flash("Already on file!", False, False, 800)
                End If
            Catch exp As Exception
                MsgBox(exp.Message & exp.StackTrace)
                LogIt(exp, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Collects validation messages, shows them together, and returns True only when there are
    ''' none. At present the only check is a non-blank title.
    ''' </summary>
    Private Function IsOk() As Boolean
        Dim sMsg As String = ""
        If txtTitle.Text.Trim = "" Then
            sMsg &= "No Title/Description!" & vbCrLf
        End If

        If sMsg.Length > 0 Then InfoBox(sMsg)

        Return sMsg.Length = 0
    End Function

    ''' <summary>
    ''' Stores the picked path in sFileName, which FileIt reads.
    ''' </summary>
    Private Sub txtFile_ButtonCustomClick(ByVal sender As Object, ByVal e As EventArgs) Handles txtFile.ButtonCustomClick
        Dim ofd As New OpenFileDialog
        If sLastFolder = "" Then
            ofd.InitialDirectory = sMyDocuments
        Else
            ofd.InitialDirectory = sLastFolder
        End If
        If ofd.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            txtFile.Text = ofd.FileName
            sFileName = ofd.FileName
            ' "C:\Docs\a.pdf" gives "C:\Docs", split on the machine's path separator.
            sLastFolder = ofd.FileName.Substring(0, ofd.FileName.LastIndexOf(Path.DirectorySeparatorChar))
            txtTitle.Focus()

        End If

    End Sub

#End Region

End Class
