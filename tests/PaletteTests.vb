' Starts the law API stand-in on a free loopback port, points LAWAPI at it, keeps the palette's files
' beside the tests and builds the article-number file from the stand-in.
Public Class LawApiFixture
    ''' <summary>
    ''' xUnit builds this fixture once for the test class, before its first test. The order of steps
    ''' matters: the server must answer and LAWAPI must be set before the rebuild at the end.
    ''' </summary>
    Public Sub New()
        Dim Probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        Probe.Start()
        Dim Port As Integer = CType(Probe.LocalEndpoint, Net.IPEndPoint).Port
        Probe.Stop()
        Dim Server As New Threading.Thread(Sub() LawApiServer.LawApiServer.Main({CStr(Port)})) With {.IsBackground = True}
        Server.Start()
        ' Waits until a connection succeeds: 50 tries, 100 ms apart, about 5 s. If none succeeds,
        ' setup goes on regardless.
        For Try1 As Integer = 1 To 50
            Try
                Call New Net.Sockets.TcpClient("127.0.0.1", Port).Close()
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Environment.SetEnvironmentVariable("LAWAPI", "http://127.0.0.1:" & Port & "/api/1/")
        ' The module set appPath from the test host's executable. Only the folder of this path is
        ' used, so InFile lands beside the tests.
        appPath = Replace(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "part.exe"), "/", "\")
        InFile = Strings.Left(appPath, InStrRev(appPath, "\")) & "ArticleNumbers.txt"
        ' Writes ArticleNumbers.txt from the sample laws and loads it, so each test finds the file
        ' already there.
        Call New パレット().ArticleNumbersSetUp()
    End Sub
End Class

Public Class PaletteTests
    Implements IClassFixture(Of LawApiFixture)

    ' Shows a palette as the start does and returns it once its Shown handler has run.
    Private Shared Function ShownPalette() As パレット
        Dim Palette As New パレット
        Palette.Show()
        ' Pumps the queued messages so that Shown, raised after Show returns, runs before the
        ' palette is handed back.
        Application.DoEvents()
        Return Palette
    End Function

    ' Runs Action and returns what the browser stand-in was navigated to.
    Private Shared Function Browsed(ByVal Action As Action) As String
        Dim Out As New StringWriter, Before As TextWriter = Console.Out
        Console.SetOut(Out)
        Try
            Action()
        Finally
            Console.SetOut(Before)
        End Try
        Return Out.ToString().Trim()
    End Function

    ' The page that the law button (or NEXT / PREV) wrote for Anum.
    Private Shared Function Page(ByVal Palette As パレット, ByVal Button As Button, ByVal Anum As String) As String
        Palette.条文番号.Text = Anum
        Button.PerformClick()
        Return File.ReadAllText(datFile)
    End Function

    <Fact>
    Sub StartLoadsTheArticleNumberFileAndKeepsEachLawsStart()
        ' Clears what Shown should restore, so the asserts prove it reloaded. Record 0 is the
        ' timestamp and law 0 takes records 1 to 4, so law 1 starts at Str(5) = " 5". Law 21
        ' starts at 1 + 4 × 21 = 85.
        ArticleNumbers = {""} : MaxRN = 0 : LawCode(1, 3) = ""
        ShownPalette()
        Assert.Equal("00:1", ArticleNumbers(1))
        Assert.Equal(" 5", LawCode(1, 3))
        Assert.Equal(" 85", LawCode(21, 3))
    End Sub

    <Fact>
    Sub RebuildListsEachLawsMainProvisionArticlesAndWhereEachLawBegins()
        File.Delete(InFile)
        MaxRN = 0 : LawCode(1, 3) = ""
        Dim Palette As New パレット
        Palette.ArticleNumbersSetUp()
        Dim Records As String() = File.ReadAllLines(InFile)
        Assert.Equal({"00:1", "00:2", "00:2-2", "00:3", "01:1"}, Records.Skip(1).Take(5))
        ' Each sample law has four main-provision articles, so law s begins at record 1 + 4s.
        Assert.Equal("IX:" & String.Join("/", Enumerable.Range(0, 22).Select(Function(s) 1 + 4 * s)), Records.Last())
        ' MaxRN is the upper bound, which counts the IX record too.
        Assert.Equal(Records.Length - 1, MaxRN)
        Assert.Equal(" 5", LawCode(1, 3))
        Assert.Equal(22, Palette.ProgressBar1.Value)
    End Sub

    <Fact>
    Sub ArticleModeShowsTheArticleFromTheLawApiInTheBrowser()
        Dim Palette As パレット = ShownPalette()
        Palette.条文番号.Text = "２"
        Assert.Equal("file:///" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "temptemptemp.html"), Browsed(AddressOf Palette.所法.PerformClick))
        Dim Text As String = File.ReadAllText(datFile)
        Assert.Contains("所得税法　昭和四十年法律第三十三号", Text)
        ' Full-width "２" resolves to 第二条 alone, not its branch article 2-2.
        Assert.Contains("<p>（見本）</p>" & vbCrLf & "<p>第二条</p>", Text)
        Assert.Contains("<p>２　所得税法の見本の文。</p>" & vbCrLf & "<p>一　所得税法の見本の文。</p>", Text)
        Assert.DoesNotContain("第二条の二", Text)
        Assert.Contains("相続税法の見本の文。", Page(Palette, Palette.相法, "2"))
    End Sub

    <Fact>
    Sub NextAndPrevStepThroughTheLawsArticles()
        Dim Palette As パレット = ShownPalette()
        Page(Palette, Palette.所法, "2")
        ' NEXT appends a dot, so "2." moves one step to 2-2. PREV then prepends one: ".2." goes
        ' forward to 2-2 and back to 2.
        Assert.Contains("<p>第二条の二</p>", Page(Palette, Palette.NEXT_BTN, "2"))
        Assert.Equal("2.", Palette.条文番号.Text)
        Dim Text As String = Page(Palette, Palette.PREV_BTN, "2.")
        Assert.Equal(".2.", Palette.条文番号.Text)
        Assert.Contains("<p>第二条</p>", Text)
        Assert.DoesNotContain("第二条の二", Text)
    End Sub

    <Fact>
    Sub ResolutionStaysAtTheLastArticleShowsTheServersWordAndSpansARange()
        Dim Palette As パレット = ShownPalette()
        ' 3 is law 00's last article, and the next record belongs to law 01, so each dot leaves it
        ' at 3.
        Assert.Contains("<p>第三条</p>", Page(Palette, Palette.所法, "3.."))
        Dim Text As String = Page(Palette, Palette.所法, "9")
        Assert.Contains("該当するデータがありません。", Text)
        Assert.DoesNotContain("見本", Text)
        ' The range takes records from 1 up to 2, so 2-2 is left out.
        Text = Page(Palette, Palette.所法, "1～2")
        Assert.Contains("<p>第一条</p>", Text)
        Assert.Contains("<p>第二条</p>", Text)
        Assert.DoesNotContain("第二条の二", Text)
        Assert.Contains("<p>第二条の二</p>", Page(Palette, Palette.所法, "2~2-2"))
    End Sub

    <Fact>
    Sub WholeLawModeNavigatesToTheLawsPage()
        Dim Palette As パレット = ShownPalette()
        Palette.条文モード.Checked = False
        Assert.Equal("https://elaws.e-gov.go.jp/document?lawid=321CONSTITUTION", Browsed(AddressOf Palette.憲法.PerformClick))
    End Sub

    <Fact>
    Sub OtherNavigatesToTheLawSearchPage()
        Dim Palette As パレット = ShownPalette()
        Assert.Equal("https://elaws.e-gov.go.jp/search/elawsSearch/elaws_search/lsg0100/", Browsed(AddressOf Palette.その他.PerformClick))
    End Sub

    <Fact>
    Sub ClosingThePaletteDeletesThePage()
        Dim Palette As パレット = ShownPalette()
        Page(Palette, Palette.所法, "1")
        Palette.Close()
        Assert.False(File.Exists(datFile))
    End Sub

    <Fact>
    Sub ArticleNumbersConvertBetweenTheirForms()
        Dim Palette As New パレット
        ' Full-width digits, the long-vowel mark and spaces around the hyphen all give the same
        ' article.
        For Each Typed As String In {"12-3", "１２－３", "12ー3", "12 - 3"}
            Assert.Equal("第十二条の三", Palette.NormalizeANum(Typed))
        Next
        Assert.Equal("千百五", Palette.ConvToKansuuji(1105))
        For n As Integer = 1 To 1999
            ' Round trip through kanji for both the article number and the branch number, from 1
            ' to 1999.
            Assert.Equal(CStr(n) & "-" & CStr(n), Palette.KanjiToSuuji("第" & Palette.ConvToKansuuji(n) & "条の" & Palette.ConvToKansuuji(n)))
        Next
        Assert.Equal("12", Palette.KanjiToSuuji("第十二条"))
        Assert.Equal("file:///C:/tax/temptemptemp.html", Palette.ConvertURL("C:\tax\temptemptemp.html"))
    End Sub
End Class
