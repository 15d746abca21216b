Partial Class パレット
    ''' <summary>
    ''' Fetches the article that Anum names, or every article of a range "a～b" or "a~b", from the law
    ''' API and returns them as one HTML page. Each trailing "." (NEXT) steps one article forward and
    ''' each leading "." (PREV) one back, through the law's list in ArticleNumbers.
    ''' </summary>
    Public Function ServerAccess4(ByVal LName As String, ByVal Lnum As String, ByVal Lcode As String, ByVal Anum As String) As String
        Dim Ends As String() = Split(Replace(Anum, "～", "~"), "~")
        Dim First As Long = ResolveAN(Lcode, Ends(0))
        Dim ANs As String = CurrentAN
        Dim Last As Long = ResolveAN(Lcode, Ends(UBound(Ends)))
        Dim k As Long
        If First >= 0 Then
            For k = First + 1 To Last
                ANs = ANs & "/" & Mid(ArticleNumbers(k), 4)
            Next
        End If
        ServerAccess4 = "<html><body>" & vbCrLf & "<h3>" & LName & "　" & Lnum & "</h3>" & vbCrLf
        Dim AN As String
        For Each AN In Split(ANs, "/")
            Dim Doc As Xml.XmlDocument = LawAPI("articles;lawNum=" & Lnum & ";article=" & NormalizeANum(AN))
            ServerAccess4 = ServerAccess4 & "<p>" & Doc.SelectSingleNode("DataRoot/Result/Message").InnerText & "</p>" & vbCrLf
            Dim Node As Xml.XmlNode
            For Each Node In Doc.SelectNodes("//ArticleCaption|//ArticleTitle|//Paragraph|//Item")
                Dim Line As String = Node.InnerText
                If Node.Name = "Paragraph" Then Line = Node("ParagraphNum").InnerText & "　" & Node("ParagraphSentence").InnerText
                If Node.Name = "Item" Then Line = Node("ItemTitle").InnerText & "　" & Node("ItemSentence").InnerText
                ServerAccess4 = ServerAccess4 & "<p>" & Line & "</p>" & vbCrLf
            Next
        Next
        ServerAccess4 = ServerAccess4 & "</body></html>"
    End Function

    ' Sets CurrentAN to the article that A names in the palette's notation, moved one article per dot,
    ' with FormerAN and LatterAN the articles around it in the law's list, and returns its record
    ' number there (-1 when the list lacks it). At either end of the list, or off it, it stays.
    Private Function ResolveAN(ByVal Lcode As String, ByVal A As String) As Long
        Dim Forward As Integer = Len(A) - Len(A.TrimEnd("."c))
        Dim Back As Integer = Len(A) - Len(A.TrimStart("."c))
        Dim r As Integer, n As Integer, k As Long
        For r = 0 To 21
            If LawCode(r, 1) = Lcode Then Exit For
        Next
        Dim Head As String = Format(r, "00") & ":"
        CurrentAN = KanjiToSuuji(NormalizeANum(Replace(A, ".", "")))
        For n = 0 To Forward + Back
            If n > 0 And n <= Forward Then CurrentAN = LatterAN
            If n > Forward Then CurrentAN = FormerAN
            ResolveAN = -1 : FormerAN = CurrentAN : LatterAN = CurrentAN
            For k = Val(LawCode(r, 3)) To MaxRN - 1
                If Strings.Left(ArticleNumbers(k), 3) <> Head Then Exit For
                If ArticleNumbers(k) = Head & CurrentAN Then
                    ResolveAN = k
                    If Strings.Left(ArticleNumbers(k - 1), 3) = Head Then FormerAN = Mid(ArticleNumbers(k - 1), 4)
                    If Strings.Left(ArticleNumbers(k + 1), 3) = Head Then LatterAN = Mid(ArticleNumbers(k + 1), 4)
                    Exit For
                End If
            Next
        Next
    End Function

    ' Reads one answer of the law API, at the base URL in LAWAPI where that is set.
    Private Function LawAPI(ByVal Request As String) As Xml.XmlDocument
        Dim Base As String = Environ("LAWAPI")
        If Base = "" Then Base = "https://elaws.e-gov.go.jp/api/1/"
        Dim WC As New Net.WebClient With {.Encoding = System.Text.Encoding.UTF8}
        LawAPI = New Xml.XmlDocument
        LawAPI.LoadXml(WC.DownloadString(Base & Request))
    End Function
End Class
