''' <summary>The File tab's jobs.</summary>
Public Class FileTests
    Inherits AppTest

    Private Shared Sub OpenFileTab()
        oMain.TC.SelectedTab = oMain.tabFile
    End Sub

    <Fact>
    Public Sub FilingADocumentStoresItsTitleAndKeywordsOnce()
        ' The whole test runs inside one Ui call, so every click and assertion happens on the UI
        ' thread, where the 50 ms Watcher timer also answers any balloon or dialog that a
        ' PerformClick opens and waits on.
        Ui(Sub()
               Dim sFile As String = MakeFile("Tax/invoice-2019.pdf")
               OpenFileTab()
               ' The path must be queued before the click, because the file dialog blocks inside
               ' PerformClick; Answer types it into the dialog's name box and presses Open once
               ' the dialog has been visible for a second.
               Answers.Enqueue(sFile)
               oMain.txtFile.ButtonCustom.PerformClick()
               Assert.Equal(sFile, oMain.txtFile.Text)
               Assert.Empty(Shown)

               oMain.txtKeyWord1.Text = "CAR"
               ' With a keyword but no title, filing is expected to show a balloon and to add no
               ' Documents row.
               oMain.cmdFileFile.PerformClick()
               Assert.Contains("No Title/Description!" & vbCrLf, Shown)
               Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Documents"))

               oMain.txtTitle.Text = "Car insurance"
               oMain.cmdFileFile.PerformClick()
               Assert.Equal({"Car insurance"}, Titles(oMain.FileDataGrid))
               ' The stored title is wrapped in double quotes, which is the same form Seed writes.
               Assert.Equal("""Car insurance""", Scalar("SELECT Title FROM Documents"))
               Dim sWords As String() = Words(CLng(Scalar("SELECT DocumentUID FROM Documents")))
               ' The stored words are the superset argument, so each listed word must be stored
               ' and extra words are allowed. The list covers the typed CAR, the title word
               ' INSURANCE, and TAX, INVOICE, 2019 and PDF, which come from splitting
               ' "Tax/invoice-2019.pdf" on its slash, dash and dot.
               Assert.Subset(New HashSet(Of String)(sWords), New HashSet(Of String)({"CAR", "INSURANCE", "TAX", "INVOICE", "2019", "PDF"}))
               Assert.Equal(sWords.Length, sWords.Distinct().Count())

               oMain.txtTitle.Text = "Again"
               ' Filing the same file under a new title is expected to be refused, so the count
               ' stays at one.
               oMain.cmdFileFile.PerformClick()
               Assert.Contains("Already on file!", Shown)
               Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Documents"))
           End Sub)
    End Sub

    <Fact>
    Public Sub AutoFilingSkipsFiledFilesAndTitlesByTheChosenOption()
        Ui(Sub()
               Dim sTax As String = Path.GetDirectoryName(MakeFile("Tax/invoice-2019.pdf"))
               ' This file sits one folder below Tax, so only a run with sub-folders turned on can
               ' reach it.
               MakeFile("Tax/Old/deep.txt")
               OpenFileTab()
               oMain.txtFolder.Text = sTax
               ' Each title option is checked on the file it files: index 0 gives parent folder
               ' and name ("Tax\invoice-2019.pdf"), index 1 the bare name ("deep.txt"), and index
               ' 2 the full path.
               oMain.cboTitle.SelectedIndex = 0
               oMain.cmdAutoFile.PerformClick()
               Assert.Equal("Finished - 1 Files added.", Shown.Last())
               Assert.Equal({"Tax\invoice-2019.pdf"}, Titles(oMain.FileDataGrid))
               Assert.Equal({1, 1}, {oMain.ProgBar.Value, oMain.ProgBar.Maximum})

               oMain.chkSubs.Checked = True
               oMain.cboTitle.SelectedIndex = 1
               ' The invoice is already filed and is skipped, so the only file added is deep.txt,
               ' one level down.
               oMain.cmdAutoFile.PerformClick()
               Assert.Equal("Finished - 1 Files added.", Shown.Last())
               Assert.Contains("deep.txt", Titles(oMain.FileDataGrid))

               Dim sPath As String = MakeFile("Tax/path.txt")
               oMain.chkSubs.Checked = False
               oMain.cboTitle.SelectedIndex = 2
               ' Everything else in Tax is already filed, so path.txt is the single addition.
               oMain.cmdAutoFile.PerformClick()
               Assert.Equal("Finished - 1 Files added.", Shown.Last())
               Assert.Contains(sPath, Titles(oMain.FileDataGrid))

               oMain.TC.SelectedTab = oMain.tabFind
               ' Each piece of the auto-filed file's path must be searchable as a keyword.
               For Each sWord As String In {"TAX", "INVOICE", "2019"}
                   Assert.Contains("Tax\invoice-2019.pdf", Find(sWord))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub CancelStopsAutoFilingEarly()
        Ui(Sub()
               ' Sixty files keep the run going across several 50 ms Watcher ticks, so the Cancel
               ' click lands partway through.
               For i As Integer = 1 To 60
                   MakeFile("Many/" & i & ".txt")
               Next
               OpenFileTab()
               oMain.txtFolder.Text = Path.Combine(Dir, "Many")
               ' Answer clears the flag and clicks Cancel on the first tick where a Working panel
               ' is visible, so each run that is to be cancelled needs the flag set again.
               CancelWork = True
               oMain.cmdAutoFile.PerformClick()
               ' A count from 1 to 59 shows the run both started and stopped early.
               Assert.InRange(CLng(Scalar("SELECT COUNT(*) FROM Documents")), 1L, 59L)

               ' With sub-folders, a cancel puts the Working panel and the bar away too.
               oMain.chkSubs.Checked = True
               CancelWork = True
               oMain.cmdAutoFile.PerformClick()
               Assert.False(oMain.PanelWorking.Visible)
               Assert.False(oMain.ProgBar.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub FiledTodayListsOnlyWhatWasFiledToday()
        Ui(Sub()
               Seed("Today", MakeFile("a.txt"), "A")
               Dim id As Long = Seed("Yesterday", MakeFile("b.txt"), "B")
               ' Seed always stamps Added with Now, so one row is moved back a day to give the
               ' today filter something to exclude.
               Dim cmd As New SQLite.SQLiteCommand("UPDATE Documents SET Added=@Added WHERE DocumentUID=" & id, cnl)
               cmd.Parameters.AddWithValue("@Added", Now.AddDays(-1))
               cmd.ExecuteNonQuery()
               OpenFileTab()
               Assert.Equal({"Today"}, Titles(oMain.FileDataGrid))
           End Sub)
    End Sub

    <Fact>
    Public Sub EditingAFiledDocumentsTitleAndKeywords()
        Ui(Sub()
               Dim id As Long = Seed("Old", MakeFile("a.txt"), "OLD")
               OpenFileTab()
               SelectRow(oMain.FileDataGrid, "Old")
               oMain.txtFileTitle.Text = "Home Tax\Q3"
               ' Press defaults to OnKeyUp; this box acts on Enter in KeyDown.
               Press(oMain.txtFileTitle, Keys.Enter, "OnKeyDown")
               Assert.Equal("Home Tax\Q3", Scalar("SELECT Title FROM Documents"))
               ' Title words are split on spaces and backslashes, uppercased and added to the
               ' existing OLD. The title itself is stored as typed, without the quotes Seed adds.
               ' Words sorts its result, which gives HOME, OLD, Q3, TAX.
               Assert.Equal({"HOME", "OLD", "Q3", "TAX"}, Words(id))

               ' The row is selected again under its new title before keywords are edited.
               SelectRow(oMain.FileDataGrid, "Home Tax\Q3")
               oMain.txtFileNewKeyWord.Text = "EXTRA"
               oMain.cmdFileAddKeyWord.PerformClick()
               oMain.txtFileNewKeyWord.Text = "EXTRA"
               oMain.cmdFileAddKeyWord.PerformClick()
               Assert.Contains("Word is already in list!", Shown)
               Assert.Equal({"EXTRA", "HOME", "OLD", "Q3", "TAX"}, Words(id))

               ' Each pass deletes the first keyword row and answers the confirming Question with
               ' Yes. Four deletions from EXTRA, HOME, OLD, Q3, TAX leave TAX, so the grid's rows
               ' are expected in that alphabetical order.
               For i As Integer = 1 To 4
                   oMain.dgFileKeyWords.CurrentCell = oMain.dgFileKeyWords.Rows(0).Cells(0)
                   Answers.Enqueue(True)
                   oMain.cmdFileDeleteKeyWord.PerformClick()
               Next
               Assert.Equal({"TAX"}, Words(id))
               ' No answer is queued here: a Question would be answered No, but a refusal balloon
               ' is expected instead.
               oMain.cmdFileDeleteKeyWord.PerformClick()
               Assert.Contains("Cannot delete last key word!", Shown)
               Assert.Equal({"TAX"}, Words(id))
           End Sub)
    End Sub

    <Fact>
    Public Sub DeleteOnTheFileTabRemovesTheDocument()
        Ui(Sub()
               Dim sFile As String = MakeFile("a.txt")
               Seed("A", sFile, "A")
               Seed("B", MakeFile("b.txt"), "B")
               OpenFileTab()
               ' One row of two: the bar counts the selected rows only.
               SelectRow(oMain.FileDataGrid, "B")
               Answers.Enqueue(True)
               oMain.cmdFileDelete.PerformClick()
               Assert.Equal({"A"}, Titles(oMain.FileDataGrid))
               Assert.Equal({1, 1}, {oMain.ProgBar.Value, oMain.ProgBar.Maximum})
               oMain.FileDataGrid.SelectAll()
               Answers.Enqueue(True)
               oMain.cmdFileDelete.PerformClick()
               Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM Documents"))
               ' The document's keywords go with it, while the file on disk is left in place.
               Assert.Equal(0L, Scalar("SELECT COUNT(*) FROM KeyWords"))
               Assert.True(File.Exists(sFile))
           End Sub)
    End Sub

    <Fact>
    Public Sub OpenAndDetailsOfAMissingFileOnTheFileTab()
        Ui(Sub()
               ' The file is never created, so the document points at nothing.
               Dim sFile As String = Path.Combine(Dir, "gone.txt")
               Seed("Gone", sFile, "GONE")
               OpenFileTab()
               SelectRow(oMain.FileDataGrid, "Gone")
               oMain.cmdFileView.PerformClick()
               oMain.cmdDetailsFile.PerformClick()
               ' Open and Details are each expected to give the same not-found balloon, and
               ' nothing else is expected.
               Assert.Equal({"Could not find selected file!" & vbNewLine & sFile, "Could not find selected file!" & vbNewLine & sFile}, Shown.ToArray())
           End Sub)
    End Sub

    <Fact>
    Public Sub QuickFindAndPreviewOnTheFileTab()
        Ui(Sub()
               Seed("Alpha", MakeFile("a.txt", "alpha text"), "A")
               Seed("Beta", MakeFile("b.txt", "beta text"), "B")
               Scalar("INSERT INTO PreviewTypes (Ext) VALUES ('TXT')")
               ' The TXT row only takes effect once LoadExt reloads the preview types.
               LoadExt()
               OpenFileTab()
               oMain.txtFind2.Text = "bet"
               ' The key press starts the quick find. "bet" only matches Beta, so the current row
               ' moves there and the preview shows that file's text.
               Press(oMain.txtFind2, Keys.T)
               Assert.Equal("Beta", oMain.FileDataGrid.CurrentRow.Cells(0).Value)
               Assert.Equal("beta text", oMain.txtFilePreview.Text)
               oMain.txtFind2.ButtonCustom.PerformClick()
               Assert.Equal("", oMain.txtFind2.Text)

               ' Two clicks check that the preview hides and then shows again.
               oMain.cmdFilePreview.PerformClick()
               Assert.False(oMain.txtFilePreview.Visible)
               oMain.cmdFilePreview.PerformClick()
               Assert.True(oMain.txtFilePreview.Visible)
           End Sub)
    End Sub
End Class
