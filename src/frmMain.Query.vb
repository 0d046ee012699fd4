' Runs the main form's start-up and shut-down, theme switching, database backup, tab changes and
' keyword search. On load it fills the theme list, styles the grids and enables timers. On closing
' it writes the window geometry, theme and start-up mode back to the Config table through cnl.
' Search runs in two stages: DoGoogle splits the free text in txtGoogle into up to four keyword
' boxes and three AND/OR/NOT selectors, then FindIT turns those boxes, or a document ID, into SQL
' built on sSQLBase and passes it to RunQuery. gsAppTheme is shared state: the theme handlers set
' it and FormClosing saves it.
Imports System.IO
Imports System.Reflection
Imports System.Data.SQLite
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Metro
Imports DevComponents.DotNetBar.Metro.ColorTables
Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Metro.MetroForm

    ''' <summary>
    ''' Saves window placement and settings when the form closes, so they can be restored the next
    ''' time it opens.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim cmd As New SQLiteCommand
        Dim Top As Integer = Me.Top
        Dim Left As Integer = Me.Left
        Dim Width As Integer = Me.Width
        Dim Height As Integer = Me.Height
        Dim WindowState As Integer

        ' When the shut-down option is chosen, AutoUpDate runs before the settings are written.
        If radShutDown.Checked Then
            AutoUpDate()
        End If

        ' An edge at or above the top of the screen is pulled down to 8 pixels, and the height
        ' shrinks by the same amount. For example, Top -4 and Height 600 are saved as Top 8 and
        ' Height 592.
        If Top < 1 Then
            Top = 8
            Height = Height - 8
        End If

        ' The same rule is applied to the left edge: Left 0 and Width 800 are saved as Left 8 and
        ' Width 792.
        If Left < 1 Then
            Left = 8
            Width = Width - 8
        End If


        ' A minimised window is saved as normal.
        If Me.WindowState = FormWindowState.Maximized Then
            ' The enum's integer value is what gets stored: Maximized is 2 and Normal is 0.
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If

        With cmd
            .Connection = cnl
            .CommandType = CommandType.Text
            ' The numbers are joined straight into the text, and only the theme name goes in as a
            ' parameter. The statement has no WHERE clause, so it updates every row in Config.
            ' AutoMode is 1 when the start-up option is checked and 0 otherwise.
            .CommandText = "UPDATE Config SET WindowState=" & WindowState & ", " &
                            "Top=" & Top & ", " &
                            "Left=" & Left & ", " &
                            "Width=" & Width & ", " &
                            "Height=" & Height & ", " &
                            "Theme=@Theme" &
                            ",AutoMode=" & IIf(radStartUp.Checked = True, 1, 0)
            .Parameters.AddWithValue("@Theme", gsAppTheme)

            .ExecuteNonQuery()
            .Dispose()
        End With
    End Sub

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' cboThemes is filled in the order GetAllPredefinedThemes returns.
        ' cboThemes_SelectedIndexChanged depends on that order, because it indexes the same array
        ' by SelectedIndex.
        Dim themes() As MetroColorGeneratorParameters = MetroColorGeneratorParameters.GetAllPredefinedThemes()

        TC.SelectedTab = tabFind

        Try
            For Each theme As MetroColorGeneratorParameters In themes
                cboThemes.Items.Add(theme.ThemeName)
            Next
            ' FindString matches the saved name as a prefix and returns -1 when nothing matches.
            ' Setting SelectedIndex raises SelectedIndexChanged, and that applies the saved theme.
            ' Any failure here is swallowed, and the default theme stays in place.
            cboThemes.SelectedIndex = cboThemes.FindString(gsAppTheme)
        Catch ex As Exception

        End Try

        WB.ScriptErrorsSuppressed = True

        SetDataGridStyle(DataGrid, True)
        SetDataGridStyle(FileDataGrid, True)

        ' The keyword grids hide their headers and make grid lines the background colour, so the
        ' lines do not show.
        SetDataGridStyle(dgKeyWords, False)
        With dgKeyWords
            .ColumnHeadersVisible = False
            .RowHeadersVisible = False
            .GridColor = .BackgroundColor
        End With

        SetDataGridStyle(dgFileKeyWords, False)
        With dgFileKeyWords
            .ColumnHeadersVisible = False
            .RowHeadersVisible = False
            .GridColor = .BackgroundColor
        End With

        LoadFolders()
        cboTitle.SelectedIndex = 0

        ' Timer1 runs only when the start-up mode restored from settings is checked.
        If radStartUp.Checked Then
            Timer1.Enabled = True
        End If
        sMyDocuments = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        ' The size-changed handler is called directly, with no sender or arguments, so the layout
        ' is applied once before the form is shown.
        Call frmMain_SizeChanged(Nothing, Nothing)
        Timer2.Enabled = True
    End Sub

    Private Sub ChangeMetroThemeExecuted(ByVal sender As Object, ByVal e As EventArgs)
        ' The sender must implement ICommandSource, and its CommandParameter must hold a
        ' MetroColorGeneratorParameters. The theme handler meets this by building a ButtonItem.
        Dim cmdSource As ICommandSource = CType(sender, ICommandSource)
        Dim theme As MetroColorGeneratorParameters = CType(cmdSource.CommandParameter, MetroColorGeneratorParameters)
        Try
            StyleManager.MetroColorGeneratorParameters = theme
            ' gsAppTheme changes only if applying the theme did not throw. FormClosing saves this
            ' value.
            gsAppTheme = theme.ThemeName
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hands the theme cboThemes shows to ChangeMetroThemeExecuted as a ButtonItem, the order of
    ''' cboThemes being that of GetAllPredefinedThemes.
    ''' </summary>
    Private Sub cboThemes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboThemes.SelectedIndexChanged, PictureBox2.Click
        ' SelectedIndex is -1 when the saved theme was not found or nothing is selected. The same
        ' handler also runs when PictureBox2 is clicked, which applies the current selection
        ' again.
        If cboThemes.SelectedIndex = -1 Then Exit Sub
        Dim itm As ButtonItem = New ButtonItem(cboThemes.Text, cboThemes.Text)
        itm.CommandParameter = MetroColorGeneratorParameters.GetAllPredefinedThemes()(cboThemes.SelectedIndex)
        ChangeMetroThemeExecuted(itm, e)
    End Sub

    ''' <summary>
    ''' Copies the database file to the path in txtBackup.
    ''' </summary>
    Private Sub txtBackup_ButtonCustom2Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBackup.ButtonCustom2Click
        Dim bSaved As Boolean = True
        Dim sDest As String
        Dim sSource As String = Application.StartupPath & "\ezFiler.db"

        If txtBackup.Text <> "" Then
            sDest = txtBackup.Text
            If File.Exists(sDest) Then
                ' If the user declines to overwrite, bSaved stays False and nothing is copied. If
                ' the user agrees, the old file is deleted here, before anything checks that the
                ' source exists.
                bSaved = YesNo("Overwrite existing file?", False)
                If bSaved Then
                    File.Delete(sDest)
                End If
            End If

            ' A database under gsAppData is preferred over the one beside the executable.
            If File.Exists(gsAppData & "\ezFiler.db") Then
                sSource = gsAppData & "\ezFiler.db"
            End If

            If bSaved Then
                Try
                    If File.Exists(sSource) Then
                        File.Copy(sSource, sDest)
                        Saved()
                    Else
                        ErrorMsg("Cound not find database file!")
                    End If
                Catch ex As Exception
                    LogIt(ex, False)
                    ErrorMsg("Error occurred copying database file!")
                End Try
            End If
        Else
            AlertMsg("Please select a drive/device first!")
        End If

    End Sub

    ''' <summary>
    ''' Picks the backup destination, suggesting ezFiler.bak as the name. Cancelling leaves
    ''' txtBackup unchanged.
    ''' </summary>
    Private Sub txtBackup_ButtonCustomClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBackup.ButtonCustomClick
        Dim dlg As New SaveFileDialog

        With dlg
            .FileName = "ezFiler.bak"
            If .ShowDialog() = DialogResult.Cancel Then Exit Sub
        End With

        txtBackup.Text = dlg.FileName
    End Sub

    Private Sub TC_SelectedTabChanged(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles TC.SelectedTabChanged

        ' Each tab index gets its own setup. Index 3 needs none.
        Select Case TC.SelectedTabIndex
            Case 0
                txtGoogle.Focus()
                ' The current-cell handler is called with no arguments to refresh whatever depends
                ' on the selected row.
                DataGrid_CurrentCellChanged(Nothing, Nothing)

            Case 1
                ' The file list is reloaded from sFileSQL into fdv each time this tab is opened.
                RunQuery(sFileSQL, fdv, True)
                cboTitle.SelectedIndex = 0
                txtFile.Focus()

            Case 2
                txtScanTitle.Focus()

            Case 3

            Case 4
                If File.Exists(Application.StartupPath & "\UsersManual.PDF") Then

                    WBHelp.Navigate(Application.StartupPath & "\UsersManual.PDF")
                Else
                    ErrorMsg("File Missing:  UserManual.rtf" & vbNewLine & "Please re-install ezFiler")
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The four keyword boxes are cleared first. If txtGoogle is blank they stay empty, so FindIT
    ''' can then match only by txtID.
    ''' </summary>
    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        txtKWord1.Text = ""
        txtKWord2.Text = ""
        txtKWord3.Text = ""
        txtKWord4.Text = ""

        If txtGoogle.Text.Trim <> "" Then
            txtID.Text = ""
            ' txtID is cleared so the free-text terms, not an old ID, decide the search.
            DoGoogle()
        End If
        FindIT()
    End Sub

    ''' <summary>
    ''' Builds the document query into the shared sSQL field. A non-blank txtID wins: it produces an
    ''' exact DocumentUID match and skips all keyword logic. Single quotes in every value are
    ''' doubled before being placed inside SQL literals.
    ''' </summary>
    Private Sub FindIT()
        Dim sSQLKeyWord As String = ""
        sSQL = ""

        Try
            If txtID.Text.Trim <> "" Then
                sSQL = sSQLBase & " WHERE DocumentUID='" & txtID.Text.Replace("'", "''") & "'"
            End If

            If sSQL.Trim = "" Then
                If txtKWord1.Text.Trim <> "" Then
                    ' Every '+' is removed from the first term. A leading '-' turns the whole
                    ' keyword clause into NOT IN and is removed from the text. For example,
                    ' "-draft" gives "WHERE DocumentUID NOT IN" and searches for "draft".
                    txtKWord1.Text = txtKWord1.Text.Replace("+", "")
                    If txtKWord1.Text.Trim.Substring(0, 1) = "-" Then
                        sSQL = sSQLBase & " WHERE DocumentUID NOT IN"
                        txtKWord1.Text = txtKWord1.Text.Trim.Substring(1)
                    Else
                        sSQL = sSQLBase & " WHERE DocumentUID In"
                    End If
                End If
            End If

            If txtID.Text.Trim = "" Then
                If txtKWord1.Text.Trim <> "" Then
                    ' Sounds-like mode compares Soundex codes of the stored word and the term
                    ' instead of requiring equal text.
                    If chkSoundsLike.Checked Then
                        sSQLKeyWord = "(SELECT DocumentUID FROM KeyWords WHERE SOUNDEX(Word) = Soundex('" & txtKWord1.Text.Trim.Replace("'", "''") & "') "
                    Else
                        ' The subquery's closing parenthesis is left open, so later terms can
                        ' append OR conditions inside it or close it before a new IN or NOT IN.
                        sSQLKeyWord = "(SELECT DocumentUID FROM KeyWords WHERE Word ='" & txtKWord1.Text.Trim.Replace("'", "''") & "' "
                    End If
                End If

                If txtKWord2.Text.Trim <> "" Then
                    '****SECOND WORD
                    If AndOr1.SelectedItem.ToString = "OR" Then
                        ' An OR term widens the WHERE of the open subquery, or, when that is term 1's
                        ' NOT IN list, closes it and ORs a separate IN, as term 4 does. AND and NOT
                        ' close it and intersect with, or exclude, a new subquery.
                        If sSQL.EndsWith("NOT IN") Then
                            If chkSoundsLike.Checked Then
                                sSQLKeyWord = sSQLKeyWord & ") OR DocumentUID IN (SELECT DocumentUID FROM KeyWords WHERE SOUNDEX(Word) = Soundex('" & txtKWord2.Text.Trim.Replace("'", "''") & "') "
                            Else
                                sSQLKeyWord = sSQLKeyWord & ") OR DocumentUID IN (SELECT DocumentUID FROM KeyWords WHERE WORD='" & txtKWord2.Text.Trim.Replace("'", "''") & "' "
                            End If
                        ElseIf chkSoundsLike.Checked Then
                            sSQLKeyWord = sSQLKeyWord & " OR  SOUNDEX(Word) = Soundex('" & txtKWord2.Text.Trim.Replace("'", "''") & "') "
                        Else
                            sSQLKeyWord = sSQLKeyWord & " OR Word='" & txtKWord2.Text.Trim.Replace("'", "''") & "' "
                        End If
                    Else 'AND OR NOT
                        ' AND keeps documents found by both subqueries. NOT keeps those of the
                        ' first that are absent from the second.
                        If AndOr1.SelectedItem.ToString = "NOT" Then
                            sSQLKeyWord = sSQLKeyWord & ") AND DocumentUID NOT IN("
                        Else
                            sSQLKeyWord = sSQLKeyWord & ") AND DocumentUID IN("
                        End If

                        If chkSoundsLike.Checked Then
                            sSQLKeyWord = sSQLKeyWord & "SELECT DocumentUID FROM KeyWords WHERE SOUNDEX(Word) = Soundex('" & txtKWord2.Text.Trim.Replace("'", "''") & "') "
                        Else
                            sSQLKeyWord = sSQLKeyWord & "SELECT DocumentUID FROM KeyWords WHERE Word='" & txtKWord2.Text.Trim.Replace("'", "''") & "'"
                        End If
                    End If
                End If

                ' *****TERM 3
                If txtKWord3.Text.Trim <> "" Then
                    ' Terms 3 and 4 use the same scheme, driven by AndOr2 and AndOr3. Each AND or
                    ' NOT closes the open subquery and opens a new one.
                    If AndOr2.SelectedItem.ToString = "AND" Or AndOr2.SelectedItem.ToString = "NOT" Then
                        If AndOr2.SelectedItem.ToString = "AND" Then
                            sSQLKeyWord = sSQLKeyWord & ")  AND DocumentUID IN"
                        Else
                            sSQLKeyWord = sSQLKeyWord & ")  AND DocumentUID NOT IN"
                        End If

                        If chkSoundsLike.Checked Then
                            sSQLKeyWord = sSQLKeyWord & "(SELECT DocumentUID FROM KeyWords WHERE SOUNDEX(Word) = Soundex('" & txtKWord3.Text.Trim.Replace("'", "''") & "') "
                        Else
                            sSQLKeyWord = sSQLKeyWord & "(SELECT DocumentUID FROM KeyWords WHERE WORD ='" & txtKWord3.Text.Trim.Replace("'", "''") & "' "
                        End If
                    Else
                        ' After a NOT second term the open subquery is a NOT IN list: it is closed
                        ' and a separate IN ORed, as term 4 does.
                        If AndOr1.SelectedItem.ToString = "NOT" Then
                            If chkSoundsLike.Checked Then
                                sSQLKeyWord = sSQLKeyWord & ") OR DocumentUID IN (SELECT DocumentUID FROM KeyWords WHERE SOUNDEX(Word) = Soundex('" & txtKWord3.Text.Trim.Replace("'", "''") & "') "
                            Else
                                sSQLKeyWord = sSQLKeyWord & ") OR DocumentUID IN (SELECT DocumentUID FROM KeyWords WHERE WORD='" & txtKWord3.Text.Trim.Replace("'", "''") & "' "
                            End If
                        ElseIf chkSoundsLike.Checked Then
                            sSQLKeyWord = sSQLKeyWord & " OR SOUNDEX(Word) = Soundex('" & txtKWord3.Text.Trim.Replace("'", "''") & "') "
                        Else
                            sSQLKeyWord = sSQLKeyWord & " OR  WORD ='" & txtKWord3.Text.Trim.Replace("'", "''") & "' "
                        End If
                    End If
                End If
                '****TERM 4
                If txtKWord4.Text.Trim <> "" Then
                    ' A NOT here excludes the fourth word's documents from everything built so
                    ' far.
                    If AndOr3.SelectedItem.ToString = "AND" Or AndOr3.SelectedItem.ToString = "NOT" Then
                        If AndOr3.SelectedItem.ToString = "AND" Then
                            sSQLKeyWord = sSQLKeyWord & ") AND DocumentUID IN"
                        Else
                            sSQLKeyWord = sSQLKeyWord & ")  AND DocumentUID NOT IN"
                        End If

                        If chkSoundsLike.Checked Then
                            sSQLKeyWord = sSQLKeyWord & " (SELECT DocumentUID FROM KeyWords WHERE SOUNDEX(Word) = Soundex('" & txtKWord4.Text.Trim.Replace("'", "''") & "') "
                        Else
                            sSQLKeyWord = sSQLKeyWord & " (SELECT DocumentUID FROM KeyWords WHERE WORD='" & txtKWord4.Text.Trim.Replace("'", "''") & "' "
                        End If
                    Else
                        '****DEFAULT to OR
                        If AndOr2.SelectedItem.ToString <> "NOT" Then
                            If chkSoundsLike.Checked Then
                                sSQLKeyWord = sSQLKeyWord & " OR SOUNDEX(Word) = Soundex('" & txtKWord4.Text.Trim.Replace("'", "''") & "') "
                            Else
                                sSQLKeyWord = sSQLKeyWord & " OR WORD='" & txtKWord4.Text.Trim.Replace("'", "''") & "' "
                            End If
                        Else
                            If chkSoundsLike.Checked Then
                                sSQLKeyWord = sSQLKeyWord & ") OR DocumentUID IN (SELECT DocumentUID FROM KeyWords WHERE SOUNDEX(Word) = Soundex('" & txtKWord4.Text.Trim.Replace("'", "''") & "') "
                            Else
                                sSQLKeyWord = sSQLKeyWord & ") OR DocumentUID IN (SELECT DocumentUID FROM KeyWords WHERE WORD='" & txtKWord4.Text.Trim.Replace("'", "''") & "' "
                            End If
                        End If
                    End If
                End If

                ' The final parenthesis closes whichever subquery is still open. Example: "cat"
                ' AND "dog" gives sSQLBase + " WHERE DocumentUID In(SELECT DocumentUID FROM
                ' KeyWords WHERE Word ='cat' ) AND DocumentUID IN(SELECT DocumentUID FROM KeyWords
                ' WHERE Word='dog')", followed by ORDER BY Title ASC. Results are sorted only for
                ' keyword searches.
                If sSQLKeyWord.Trim <> "" Then
                    sSQLKeyWord = sSQLKeyWord & ")"
                    sSQL = sSQL & sSQLKeyWord
                    sSQL = sSQL & vbNewLine & "ORDER BY Title ASC"
                End If
            End If

            ' An empty sSQL means neither an ID nor a first keyword was entered.
            If sSQL <> "" Then
                RunQuery(sSQL, dv, False)
            Else
                ErrorMsg("No search criteria entered!")
            End If
        Catch ex As Exception
            ' Any error while building or running the query is logged and the search ends.
            LogIt(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Turns free text into up to four terms and three operators for FindIT. For each selector,
    ''' index 0 is used for '+' (AND), 1 for plain terms (OR) and 2 for '-' (NOT). Every selector is
    ''' reset to OR first.
    ''' </summary>
    Private Sub DoGoogle()
        Dim i As Integer
        Dim sTerms() As String
        Dim sText As String = txtGoogle.Text.Trim

        AndOr1.SelectedIndex = 1
        AndOr2.SelectedIndex = 1
        AndOr3.SelectedIndex = 1
        txtKWord1.Text = ""
        txtKWord2.Text = ""
        txtKWord3.Text = ""
        txtKWord4.Text = ""

        ' Runs of spaces are collapsed so that each gap becomes exactly one comma below.
        Do While sText.IndexOf("  ") <> -1
            sText = sText.Replace("  ", " ")
        Loop

        sText = sText.Replace("'", "")
        sText = sText.Replace("""", "")
        sText = sText.Replace("(", "")
        sText = sText.Replace(")", "")
        ' From here on, commas separate terms. Only upper-case AND, OR and NOT are treated as
        ' operators, so "and" stays a search word.
        sText = sText.Replace(" ", ",")
        sText = sText.Replace(" OR ", ",")
        sText = sText.Replace(",OR,", ",")
        ' Operators become sign prefixes on the next term. For example, "cat AND dog NOT fish"
        ' becomes "cat,AND,dog,NOT,fish", then "cat,+dog,-,fish", then "cat,+dog,-fish".
        sText = sText.Replace(",AND,", ",+")
        sText = sText.Replace(" AND ", ",+")
        sText = sText.Replace(" NOT ", " -")
        sText = sText.Replace(",NOT,", ",-,")
        ' A leading NOT marks the first term with '-', which FindIT turns into a NOT IN clause.
        ' For example, "NOT cat" becomes "-cat".
        If sText.StartsWith("NOT,") Then sText = "-" & sText.Substring(4)
        sText = sText.Replace(",+,", ",+")
        ' A sign left at the end of a term moves onto the next one. For example, "cat+,dog"
        ' becomes "cat,+dog".
        sText = sText.Replace("+,", ",+")
        sText = sText.Replace(",-,", ",-")
        sText = sText.Replace("++", "+")
        sText = sText.Replace("--", "-")
        sText = sText.Replace("=", "")
        ' Dropped characters can leave separators side by side or at either end; none may leave an
        ' empty term.
        Do While sText.IndexOf(",,") <> -1
            sText = sText.Replace(",,", ",")
        Loop
        sText = sText.Trim(","c)

        ' Only the first four terms are used; any after that are ignored by the Select Case.
        sTerms = Split(sText, ",")
        txtKWord1.Text = sTerms(0)
        For i = 1 To sTerms.Length - 1
            Select Case i
                Case 1
                    ' A term with no sign is ORed. Otherwise the sign sets the operator and is
                    ' removed from the text. In the example above, "+dog" sets AndOr1 to 0 with
                    ' word "dog", and "-fish" sets AndOr2 to 2 with word "fish".
                    If sTerms(i).Trim.Substring(0, 1) <> "+" And sTerms(i).Trim.Substring(0, 1) <> "-" Then
                        AndOr1.SelectedIndex = 1
                        txtKWord2.Text = sTerms(i)
                    Else
                        If sTerms(i).Trim.Substring(0, 1) = "+" Then
                            AndOr1.SelectedIndex = 0
                        ElseIf sTerms(i).Trim.Substring(0, 1) = "-" Then
                            AndOr1.SelectedIndex = 2
                        End If
                        txtKWord2.Text = sTerms(i).Substring(1)
                    End If

                Case 2
                    ' The third term follows the same rule, using AndOr2 and txtKWord3.
                    If sTerms(i).Trim.Substring(0, 1) <> "+" And sTerms(i).Trim.Substring(0, 1) <> "-" Then
                        AndOr2.SelectedIndex = 1
                        txtKWord3.Text = sTerms(i)
                    Else
                        If sTerms(i).Trim.Substring(0, 1) = "+" Then
                            AndOr2.SelectedIndex = 0
                        ElseIf sTerms(i).Trim.Substring(0, 1) = "-" Then
                            AndOr2.SelectedIndex = 2
                        End If
                        txtKWord3.Text = sTerms(i).Substring(1)
                    End If

                Case 3
                    ' The fourth term follows the same rule, using AndOr3 and txtKWord4.
                    If sTerms(i).Trim.Substring(0, 1) <> "+" And sTerms(i).Trim.Substring(0, 1) <> "-" Then
                        AndOr3.SelectedIndex = 1
                        txtKWord4.Text = sTerms(i)
                    Else
                        If sTerms(i).Trim.Substring(0, 1) = "+" Then
                            AndOr3.SelectedIndex = 0
                        ElseIf sTerms(i).Trim.Substring(0, 1) = "-" Then
                            AndOr3.SelectedIndex = 2
                        End If
                        txtKWord4.Text = sTerms(i).Substring(1)
                    End If
            End Select
        Next
    End Sub

End Class
