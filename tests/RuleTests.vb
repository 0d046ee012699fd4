Imports System.Reflection
Imports System.Security.Cryptography

''' <summary>The rules the jobs rest on: how a query becomes SQL, and how words and files are stored.</summary>
Public Class RuleTests
    Inherits AppTest

    <Fact>
    Public Sub EachOperatorInEachTermBuildsItsSql()
        ' Six titles with overlapping words let each query below have exactly one right answer,
        ' and the expected arrays list titles alphabetically, so each assertion also relies on
        ' Find returning them in that order.
        Ui(Sub()
               Seed("Both", MakeFile("1.txt"), "TAX", "INVOICE")
               Seed("Tax", MakeFile("2.txt"), "TAX")
               Seed("Invoice", MakeFile("3.txt"), "INVOICE")
               Seed("Rent", MakeFile("4.txt"), "RENT")
               Seed("Smith", MakeFile("5.txt"), "SMITH")
               Seed("Tax rent", MakeFile("6.txt"), "TAX", "RENT")
               ' A lone minus term excludes TAX, so Both, Tax and Tax rent drop out and the three
               ' titles without TAX remain.
               Assert.Equal({"Invoice", "Rent", "Smith"}, Find("-TAX"))
               ' A plus term is ANDed with the ORed terms before it: (TAX OR INVOICE) AND RENT
               ' leaves only Tax rent.
               Assert.Equal({"Tax rent"}, Find("TAX INVOICE +RENT"))
               ' The minus term removes RENT from (TAX OR INVOICE): Both, Invoice and Tax stay,
               ' and Tax rent is dropped.
               Assert.Equal({"Both", "Invoice", "Tax"}, Find("TAX INVOICE -RENT"))
               ' A fourth term moves the plus to the last position and still ANDs: (SMITH OR TAX
               ' OR INVOICE) AND RENT is again only Tax rent.
               Assert.Equal({"Tax rent"}, Find("SMITH TAX INVOICE +RENT"))
               ' NOT in the third term and OR in the fourth: (TAX OR RENT) NOT INVOICE, OR SMITH.
               Assert.Equal({"Rent", "Smith", "Tax", "Tax rent"}, Find("TAX RENT -INVOICE SMITH"))
               ' A plain word after a NOT term, second or first, is ORed, not excluded too.
               Assert.Equal({"Rent", "Tax", "Tax rent"}, Find("TAX -INVOICE RENT"))
               ' NOT TAX gives Invoice, Rent and Smith, and the ORed RENT adds Tax rent even
               ' though it holds TAX.
               Assert.Equal({"Invoice", "Rent", "Smith", "Tax rent"}, Find("-TAX RENT"))
               ' With sounds-like on, TACKS is expected to match the stored word TAX, and the
               ' operators still apply.
               oMain.chkSoundsLike.Checked = True
               Assert.Equal({"Tax rent"}, Find("TACKS +RENT"))
               Assert.Equal({"Both", "Tax"}, Find("TACKS -RENT"))
           End Sub)
    End Sub

    <Fact>
    Public Sub AQueryDropsQuotesParenthesesAndEqualsAndKeepsFourTerms()
        Ui(Sub()
               Seed("Tax", MakeFile("1.txt"), "TAX")
               Seed("Fifth", MakeFile("2.txt"), "FIFTH")
               ' Quotes, parentheses and the equals sign are stripped, so this query searches for
               ' the single word TAX.
               Assert.Equal({"Tax"}, Find("(""TAX"")="))
               ' Only four terms are kept: A, B, C and TAX fill them, FIFTH is dropped, and the
               ' document titled Fifth is not found.
               Assert.Equal({"Tax"}, Find("A B C TAX FIFTH"))
               ' The fourth term box holding TAX shows where the kept words went and that FIFTH
               ' never reached a box.
               Assert.Equal("TAX", oMain.txtKWord4.Text)
               ' What is dropped leaves no empty term, between words or at the end.
               Assert.Equal({"Tax"}, Find("TAX ( ) ="))
           End Sub)
    End Sub

    <Fact>
    Public Sub AnAddedKeywordIsStoredAsASearchCanFindIt()
        Ui(Sub()
               Dim id As Long = Seed("Neil", MakeFile("n.txt"), "NEIL")
               Find("NEIL")
               SelectRow(oMain.DataGrid, "Neil")
               ' The surrounding spaces and the apostrophe, parentheses and equals sign are
               ' expected to be removed before the word is stored.
               oMain.txtNewWord.Text = " O'NEIL(S)= "
               Press(oMain.txtNewWord, Keys.Enter, "OnKeyDown")
               ' The stored form is ONEILS, next to the seeded NEIL.
               Assert.Equal({"NEIL", "ONEILS"}, Words(id))
               ' The query with the same punctuation finds the document, so queries and stored
               ' words are cleaned the same way.
               Assert.Equal({"Neil"}, Find("O'NEIL(S)"))
           End Sub)
    End Sub

    <Fact>
    Public Sub AFileFiledByHandIsSkippedByAutoFiling()
        Ui(Sub()
               Dim sFile As String = MakeFile("Folder/a.txt")
               oMain.TC.SelectedTab = oMain.tabFile
               ' The queued path answers the file dialog the button opens.
               Answers.Enqueue(sFile)
               oMain.txtFile.ButtonCustom.PerformClick()
               oMain.txtTitle.Text = "By hand"
               Press(oMain.txtTitle, Keys.Enter, "OnKeyDown")
               oMain.txtFolder.Text = Path.GetDirectoryName(sFile)
               ' Auto-filing the folder that holds the hand-filed file must not add it a second
               ' time.
               oMain.cmdAutoFile.PerformClick()
               Assert.Equal("Finished - 0 Files added.", Shown.Last())
               Assert.Equal(1L, Scalar("SELECT COUNT(*) FROM Documents"))
           End Sub)
    End Sub

    <Fact>
    Public Sub EveryPathWordOfAFileBecomesAKeyword()
        Ui(Sub()
               ' Underscore, hyphen, dot and slash all split the path, giving MY, DOCS, TAX, 2019,
               ' FINAL and PDF.
               Dim sFile As String = MakeFile("My_Docs/tax-2019.final.pdf")
               oMain.TC.SelectedTab = oMain.tabFile
               oMain.txtFolder.Text = Path.GetDirectoryName(sFile)
               oMain.cmdAutoFile.PerformClick()
               Dim sWords As String() = Words(CLng(Scalar("SELECT DocumentUID FROM Documents")))
               Assert.Subset(New HashSet(Of String)(sWords), New HashSet(Of String)({"DOCS", "TAX", "2019", "FINAL", "PDF", "EZFILERTEST"}))
               ' MY, though split off the folder name, must not be stored as a keyword.
               Assert.DoesNotContain("MY", sWords)
               Assert.DoesNotContain(sWords, Function(w) w.Contains("/") OrElse w.Contains("."))
           End Sub)
    End Sub

    <Fact>
    Public Sub FileSizesAreShownInWholeUnits()
        ' FormatFileSize is a private instance method, so it is reached through reflection with
        ' Instance and NonPublic.
        Dim format As MethodInfo = GetType(frmDetails).GetMethod("FormatFileSize", BindingFlags.Instance Or BindingFlags.NonPublic)
        Dim sizes As Long() = {1023, 1024, 1536, 1048575, 1048576, 1073741823, 1073741824}
        Ui(Sub()
               Dim f As New frmDetails
               ' Each size is rounded in the largest unit that fits: 1536 is 1.5 KB and shows 2
               ' KB, while 1048575 stays in KB and shows 1024 KB because it is one byte short of a
               ' megabyte.
               Assert.Equal({"1023 bytes", "1 KB", "2 KB", "1024 KB", "1 MB", "1024 MB", "1 GB"},
                            sizes.Select(Function(n) CStr(format.Invoke(f, {n}))).ToArray())
           End Sub)
    End Sub

    <Fact>
    Public Sub TextEncryptedIsDecryptedOnlyWithTheSamePassphrase()
        Dim sCipher As String = EncryptS("ezFiler text", "pass", "salt value", "SHA1", 2, "@1B2c3D4e5F6g7H8", 256)
        Assert.NotEqual("ezFiler text", sCipher)
        Assert.Equal("ezFiler text", DecryptS(sCipher, "pass", "salt value", "SHA1", 2, "@1B2c3D4e5F6g7H8", 256))
        Dim sOther As String = Nothing
        ' A wrong passphrase may throw CryptographicException, leaving sOther Nothing, or may
        ' decrypt to other text, and both outcomes pass the next assertion.
        Try
            sOther = DecryptS(sCipher, "other", "salt value", "SHA1", 2, "@1B2c3D4e5F6g7H8", 256)
        Catch ex As CryptographicException
        End Try
        Assert.NotEqual("ezFiler text", sOther)
    End Sub
End Class
