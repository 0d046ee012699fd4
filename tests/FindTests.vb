Imports System.Runtime.InteropServices

''' <summary>The Find tab's jobs.</summary>
Public Class FindTests
    Inherits AppTest

    Private Sub SeedTaxes()
        ' Five documents give every TAX and INVOICE combination, plus a RENT document to exclude
        ' and a SMITH document for the sounds-like match.
        Seed("Both", MakeFile("both.txt"), "TAX", "INVOICE")
        Seed("Tax only", MakeFile("tax.txt"), "TAX")
        Seed("Invoice only", MakeFile("invoice.txt"), "INVOICE")
        Seed("Rent", MakeFile("rent.txt"), "RENT")
        Seed("Smith", MakeFile("smith.txt"), "SMITH")
    End Sub

    <Fact>
    Public Sub QueryTextJoinsWordsWithOrAndNot()
        Ui(Sub()
               SeedTaxes()
               ' Plain spaces join the words with OR, so every document that has either word is
               ' found.
               Assert.Equal({"Both", "Invoice only", "Tax only"}, Find("TAX INVOICE"))
               Assert.Equal({"Both"}, Find("TAX AND INVOICE"))
               Assert.Equal({"Both"}, Find("TAX +INVOICE"))
               Assert.Equal({"Tax only"}, Find("TAX NOT INVOICE"))
               Assert.Equal({"Tax only"}, Find("TAX -INVOICE"))
               ' "*.*" lists every document, which is five here.
               Assert.Equal(5, Find("*.*").Length)
               ' An empty query is expected to give a balloon instead of a search.
               Find("")
               Assert.Contains("No search criteria entered!", Shown)
           End Sub)
    End Sub

    <Fact>
    Public Sub EnterInTheIdBoxFindsThatDocument()
        Ui(Sub()
               SeedTaxes()
               Dim id As Long = Seed("By id", MakeFile("id.txt"), "OTHER")
               oMain.txtID.Text = id.ToString
               ' The ID box runs its lookup on the Enter KeyUp and finds the document by its
               ' DocumentUID alone, since its keyword OTHER is in no query.
               Press(oMain.txtID, Keys.Enter)
               Assert.Equal({"By id"}, Titles(oMain.DataGrid))
           End Sub)
    End Sub

    <Fact>
    Public Sub QueryFillsTheKeywordBoxesAndListsAndSoundsLikeMatchesBySound()
        Ui(Sub()
               SeedTaxes()
               Find("TAX +INVOICE -RENT SMITH")
               ' The query's words fill the four boxes in order. Each sign sets the connector
               ' before its word: "+INVOICE" gives AND, "-RENT" gives NOT, and unsigned SMITH
               ' gives OR.
               Assert.Equal({"TAX", "INVOICE", "RENT", "SMITH"}, {oMain.txtKWord1.Text, oMain.txtKWord2.Text, oMain.txtKWord3.Text, oMain.txtKWord4.Text})
               Assert.Equal({"AND", "NOT", "OR"}, {oMain.AndOr1.Text, oMain.AndOr2.Text, oMain.AndOr3.Text})
               oMain.chkSoundsLike.Checked = True
               ' With sounds-like on, SMYTH matches the stored SMITH and nothing else.
               Assert.Equal({"Smith"}, Find("SMYTH"))
           End Sub)
    End Sub

    <Fact>
    Public Sub EnterInAnyKeywordBoxRunsTheSearch()
        Ui(Sub()
               SeedTaxes()
               ' Enter in a keyword box is expected to run the search from the query box text.
               oMain.txtGoogle.Text = "RENT"
               For Each box As TextBox In {oMain.txtKWord1, oMain.txtKWord2}
                   ' Clearing the grid first proves that the rows checked come from this key press
                   ' and not from the earlier one.
                   oMain.DataGrid.DataSource = Nothing
                   Press(box, Keys.Enter)
                   Assert.Equal({"Rent"}, Titles(oMain.DataGrid))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub NewClearsTheCriteriaAndTheResults()
        Ui(Sub()
               SeedTaxes()
               Find("TAX")
               oMain.cmdNew.PerformClick()
               Assert.Equal("", oMain.txtGoogle.Text)
               Assert.Equal("", oMain.txtKWord1.Text)
               Assert.Equal(0, oMain.DataGrid.RowCount)
               ' The match counter is expected to go back to the text "0", not just to empty.
               Assert.Equal("0", oMain.txtMatches.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub SelectingAResultShowsItsTitleKeywordsAndPreview()
        Ui(Sub()
               Seed("Notes", MakeFile("notes.txt", "hello notes"), "NOTES")
               Dim sPic As String = Path.Combine(Dir, "pic.png")
               Using b As New Bitmap(8, 8)
                   b.Save(sPic, Imaging.ImageFormat.Png)
               End Using
               Seed("Pic", sPic, "PIC")
               Seed("Doc", MakeFile("doc.pdf"), "DOC")
               ' TXT and PNG get previews, but PDF does not, so each of the three documents takes
               ' a different preview branch.
               Scalar("INSERT INTO PreviewTypes (Ext) VALUES ('TXT'), ('PNG')")
               LoadExt()
               Find("*.*")

               SelectRow(oMain.DataGrid, "Notes")
               Assert.Equal("Notes", oMain.txtFindTitle.Text)
               Assert.Equal("NOTES", oMain.dgKeyWords.Rows(0).Cells(0).Value)
               Assert.True(oMain.txtPreview.Visible)
               Assert.Equal("hello notes", oMain.txtPreview.Text)
               ' The panel's caption tells a shown preview apart from the "Open to view" text
               ' checked for the PDF.
               Assert.Equal("Preview", oMain.FindPreviewPanel.Text)

               SelectRow(oMain.DataGrid, "Pic")
               Assert.True(oMain.PBF.Visible)
               ' The 8 by 8 PNG is expected to appear in the picture box.
               Assert.NotNull(oMain.PBF.Image)

               SelectRow(oMain.DataGrid, "Doc")
               Assert.Equal("Open to view", oMain.FindPreviewPanel.Text)
               Assert.False(oMain.txtPreview.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub SavingAnEditedTitleStoresItAndAddsItsWords()
        Ui(Sub()
               Dim id As Long = Seed("Old", MakeFile("old.txt"), "OLD")
               Find("OLD")
               SelectRow(oMain.DataGrid, "Old")
               oMain.txtFindTitle.Text = "Car Tax\Insurance"
               oMain.cmdSave.PerformClick()
               Assert.Equal("Car Tax\Insurance", Scalar("SELECT Title FROM Documents WHERE DocumentUID=" & id))
               ' Saving splits the new title on spaces and the backslash, giving CAR, TAX and
               ' INSURANCE, and adds them to OLD. The title is stored as typed.
               Assert.Equal({"CAR", "INSURANCE", "OLD", "TAX"}, Words(id))
           End Sub)
    End Sub

    <Fact>
    Public Sub AKeywordIsAddedOnceAndTheLastCannotBeDeleted()
        Ui(Sub()
               Dim id As Long = Seed("Doc", MakeFile("doc.txt"), "DOC")
               Find("DOC")
               SelectRow(oMain.DataGrid, "Doc")
               oMain.txtNewWord.Text = "EXTRA"
               oMain.cmdAddKeyWord.PerformClick()
               Assert.Equal({"DOC", "EXTRA"}, Words(id))
               oMain.txtNewWord.Text = "EXTRA"
               oMain.cmdAddKeyWord.PerformClick()
               ' The Find tab's wording, "Word already in list!", differs from the File tab's.
               Assert.Contains("Word already in list!", Shown)
               Assert.Equal({"DOC", "EXTRA"}, Words(id))

               ' Rows(1) is EXTRA, the second of the two sorted words.
               oMain.dgKeyWords.CurrentCell = oMain.dgKeyWords.Rows(1).Cells(0)
               Answers.Enqueue(True)
               oMain.cmdDeleteKeyWord.PerformClick()
               Assert.Equal({"DOC"}, Words(id))
               ' Only DOC is left, so no Question is expected and none is answered.
               oMain.cmdDeleteKeyWord.PerformClick()
               Assert.Contains("Cannot delete last key word!", Shown)
               Assert.Equal({"DOC"}, Words(id))
           End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheDocumentsButNotTheirFiles()
        Ui(Sub()
               Dim sFile As String = MakeFile("a.txt")
               Seed("A", sFile, "ONE")
               Seed("B", MakeFile("b.txt"), "ONE")
               Find("ONE")
               ' One row of two: the bar counts the selected rows only.
               SelectRow(oMain.DataGrid, "B")
               Answers.Enqueue(True)
               oMain.cmdDelete.PerformClick()
               Assert.Equal({"A"}, Titles(oMain.DataGrid))
               Assert.Equal({1, 1}, {oMain.ProgBar.Value, oMain.ProgBar.Maximum})
               For Each r As DataGridViewRow In oMain.DataGrid.Rows
                   r.Selected = True
               Next
               Answers.Enqueue(True)
               oMain.cmdDelete.PerformClick()
               Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Documents"))
               Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM KeyWords"))
               Assert.True(File.Exists(sFile))
               ' With Documents emptied, SQLite gives the next plain rowid as 1. This shows no row
               ' is left and the old highest id is not kept, and it reuses the kept file.
               Assert.Equal(1L, Seed("Next", sFile))
           End Sub)
    End Sub

    ''' <summary>Deletes 60 found documents and presses Cancel on the Working panel.</summary>
    Private Sub DeleteManyAndCancel()
        For i As Integer = 1 To 60
            ' These files are never created; deleting only touches the database rows.
            Seed("Doc " & i, Path.Combine(Dir, i & ".txt"), "MANY")
        Next
        Find("MANY")
        oMain.DataGrid.SelectAll()
        Answers.Enqueue(True)
        ' Answer cancels on whichever Working panel becomes visible first during the delete.
        CancelWork = True
        oMain.cmdDelete.PerformClick()
    End Sub

    <Fact>
    Public Sub CancelStopsDeletingEarly()
        Ui(Sub()
               DeleteManyAndCancel()
               ' A count from 1 to 59 shows the delete both started and stopped early.
               Assert.InRange(CLng(Scalar("SELECT COUNT(*) FROM Documents")), 1L, 59L)
           End Sub)
    End Sub

    <Fact>
    Public Sub AfterACancelCopyAndAutoFilingWithSubFoldersRunWhole()
        Ui(Sub()
               DeleteManyAndCancel()

               ' Each run follows a cancel of its own, since each clears the flag.
               Dim sTo As String = CopyTwo()
               ' The copy is expected to finish whole, so the earlier cancel must not carry over.
               Assert.Contains("2 files copied.", Shown)
               Assert.Equal(2, Directory.GetFiles(sTo).Length)

               For i As Integer = 1 To 60
                   MakeFile("Many/" & i & ".txt")
               Next
               oMain.TC.SelectedTab = oMain.tabFile
               oMain.txtFolder.Text = Path.Combine(Dir, "Many")
               ' This cancelled run only clears the flag again; the Tree run below has no cancel
               ' set and must file both of its files.
               CancelWork = True
               oMain.cmdAutoFile.PerformClick()
               MakeFile("Tree/t.txt")
               MakeFile("Tree/Sub/s.txt")
               oMain.txtFolder.Text = Path.Combine(Dir, "Tree")
               oMain.chkSubs.Checked = True
               oMain.cmdAutoFile.PerformClick()
               ' With sub-folders on, both t.txt and Sub/s.txt are added, and the Working panel is
               ' hidden at the end.
               Assert.Equal("Finished - 2 Files added.", Shown.Last())
               Assert.False(oMain.PanelWorking.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub OpenAndDetailsOfAMissingFileSayItIsNotFound()
        Ui(Sub()
               Dim sFile As String = Path.Combine(Dir, "gone.txt")
               Seed("Gone", sFile, "GONE")
               Find("GONE")
               SelectRow(oMain.DataGrid, "Gone")
               oMain.cmdView.PerformClick()
               oMain.cmdDetailsFind.PerformClick()
               ' Counting matches tolerates other balloons in Shown, while still requiring the
               ' message from both Open and Details.
               Assert.Equal(2, Shown.Where(Function(m) m = "Could not find selected file!" & vbCrLf & sFile).Count())
           End Sub)
    End Sub

    <Fact>
    Public Sub DetailsShowTheFileAndTheDocument()
        Ui(Sub()
               Dim sFile As String = MakeFile("four.txt", "four")
               Dim id As Long = Seed("Four bytes", sFile, "FOUR")
               Find("FOUR")
               SelectRow(oMain.DataGrid, "Four bytes")
               ' Answer keeps the frmDetails it saw and closes it with ButtonX1; its boxes keep
               ' their text for the checks below.
               oMain.cmdDetailsFind.PerformClick()
               ' The file holds "four", so its size reads "4 bytes". The folder is Dir, and the
               ' type is the extension without its dot.
               Assert.Equal({"four.txt", Dir, "4 bytes", id.ToString, "Four bytes", "TXT"},
                            {Details.txtFileName.Text, Details.txtFolder.Text, Details.txtSize.Text, Details.txtID.Text, Details.txtTitle.Text, Details.txtType.Text})
               Assert.Equal(Now.Date, CDate(Details.txtAdded.Text).Date)
               ' The date box is expected to use the creation time's default ToString form.
               Assert.Equal(File.GetCreationTime(sFile).ToString, Details.txtDate.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub ReplacePointsTheDocumentAtAnotherFile()
        Ui(Sub()
               Seed("Doc A", MakeFile("a.txt"), "DOC")
               Dim id As Long = Seed("Doc B", MakeFile("old.txt"), "DOC")
               Seed("Doc C", MakeFile("c.txt"), "DOC")
               Dim sNew As String = MakeFile("new.txt")
               Find("DOC")
               ' The middle row is used so that the check that Doc B stays current after the
               ' reload cannot pass by landing on the first or last row.
               SelectRow(oMain.DataGrid, "Doc B")
               Answers.Enqueue(sNew)
               oMain.cmdReplace.PerformClick()
               ' The new path is stored in the same FixFileName form that Seed uses.
               Assert.Equal(FixFileName(sNew, True), Scalar("SELECT Filename FROM Documents WHERE DocumentUID=" & id))
               Assert.Equal("Doc B", oMain.DataGrid.CurrentRow.Cells(0).Value)
               Assert.Equal("Doc B", oMain.txtFindTitle.Text)
           End Sub)
    End Sub

    ''' <summary>Finds a.pdf and sub/b.pdf and copies both into a new folder, which it gives.</summary>
    Private Function CopyTwo() As String
        Seed("A", MakeFile("a.pdf", "aaa"), "COPY")
        ' b.pdf sits in a sub-folder, but the tests expect it copied flat into the target folder.
        Seed("B", MakeFile("sub/b.pdf", "bbb"), "COPY")
        Dim sTo As String = Path.Combine(Dir, "to")
        Directory.CreateDirectory(sTo)
        Find("COPY")
        oMain.DataGrid.SelectAll()
        ' Answer sets this path as the folder dialog's SelectedPath and clicks OK.
        Answers.Enqueue(sTo)
        oMain.cmdCopy.PerformClick()
        Return sTo
    End Function

    <Fact>
    Public Sub CopyCopiesTheSelectedFilesIntoAFolder()
        Ui(Sub()
               Dim sTo As String = CopyTwo()
               Assert.Equal("aaa", File.ReadAllText(Path.Combine(sTo, "a.pdf")))
               Assert.Equal("bbb", File.ReadAllText(Path.Combine(sTo, "b.pdf")))
               Assert.Contains("2 files copied.", Shown)

               ' One row of two: the bar counts the selected rows only.
               SelectRow(oMain.DataGrid, "B")
               Dim sOne As String = Path.Combine(Dir, "one")
               Directory.CreateDirectory(sOne)
               Answers.Enqueue(sOne)
               oMain.cmdCopy.PerformClick()
               Assert.Equal({Path.Combine(sOne, "b.pdf")}, Directory.GetFiles(sOne))
               ' Only the selected row is copied, so the bar ends at 1 of 1.
               Assert.Equal({1, 1}, {oMain.ProgBar.Value, oMain.ProgBar.Maximum})
           End Sub)
    End Sub

    ''' <summary>
    ''' dup and dup2 from libc work on raw file descriptors. They are used below to point descriptor
    ''' 1, standard output, at a file for the length of one click.
    ''' </summary>
    <DllImport("libc")>
    Private Shared Function dup(ByVal fd As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(ByVal fd As Integer, ByVal fd2 As Integer) As Integer
    End Function

    <Fact>
    Public Sub GoToRunsExplorerOnTheDocument()
        Ui(Sub()
               Dim sFile As String = MakeFile("go to.txt")
               Seed("Go", sFile, "GO")
               Find("GO")
               SelectRow(oMain.DataGrid, "Go")
               ' The stand-in prints to the standard output it inherits: a file here.
               Dim sOut As String = Path.Combine(Dir, "out.log")
               Using fs As New FileStream(sOut, FileMode.Create)
                   ' A copy of the real standard output is kept so that it can be put back in the
                   ' Finally block, even if the click throws.
                   Dim saved As Integer = dup(1)
                   dup2(fs.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
                   Try
                       oMain.cmdGoTo.PerformClick()
                   Finally
                       dup2(saved, 1)
                   End Try
               End Using
               Dim sw As Stopwatch = Stopwatch.StartNew()
               ' The launched process may write after the click returns, so the file is polled
               ' every 50 ms for up to 5 seconds until it mentions out.log.
               Do Until File.ReadAllText(sOut).Contains("out.log") OrElse sw.ElapsedMilliseconds > 5000
                   Threading.Thread.Sleep(50)
               Loop
               Assert.Contains("Selected: " & sFile, File.ReadAllText(sOut))
               ' Splitting at the first line feed, with a limit of 2, keeps everything after the
               ' first line, which must name the file.
               Assert.Contains("go to.txt", File.ReadAllText(sOut).Split({vbLf}, 2, StringSplitOptions.None)(1))
           End Sub)
    End Sub

    <Fact>
    Public Sub QuickFindMovesToTheFirstTitleHoldingTheText()
        Ui(Sub()
               Seed("Alpha report", MakeFile("a.txt"), "QUICK")
               Seed("Beta notes", MakeFile("b.txt"), "QUICK")
               Find("QUICK")
               oMain.txtFind.Text = "notes"
               ' The key press runs the quick find, which moves to "Beta notes" even though "Alpha
               ' report" comes first.
               Press(oMain.txtFind, Keys.S)
               Assert.Equal("Beta notes", oMain.DataGrid.CurrentRow.Cells(0).Value)
               oMain.txtFind.ButtonCustom.PerformClick()
               Assert.Equal("", oMain.txtFind.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub ThePreviewButtonTurnsThePreviewOffAndOn()
        Ui(Sub()
               Seed("Notes", MakeFile("notes.txt", "hello"), "NOTES")
               Scalar("INSERT INTO PreviewTypes (Ext) VALUES ('TXT')")
               LoadExt()
               Find("NOTES")
               SelectRow(oMain.DataGrid, "Notes")
               ' Two clicks check that the Find tab's preview hides and then shows again.
               oMain.cmdFindPreview.PerformClick()
               Assert.False(oMain.txtPreview.Visible)
               oMain.cmdFindPreview.PerformClick()
               Assert.True(oMain.txtPreview.Visible)
           End Sub)
    End Sub
End Class
