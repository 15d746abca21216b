' Stand-in for the e-Gov law API (Version 1), which cannot be reached here. Bound to 127.0.0.1 on the
' port its command line gives, it answers
'   GET /api/1/lawdata/{law id or law number}              with the whole law, and
'   GET /api/1/articles;lawNum={law number};article={第…条} with that article of its main provision,
' from the sample laws in laws/ (one file per law id, sample text, not real law text); anything
' else, or what they lack, with Result Code 1 and a Message.
Public Module LawApiServer
    Sub Main(ByVal Args As String())
        Dim Listener As New HttpListener
        Listener.Prefixes.Add("http://127.0.0.1:" & Args(0) & "/api/1/")
        Listener.Start()
        Do
            Dim Context As HttpListenerContext = Listener.GetContext()
            Dim Body As Byte() = Text.Encoding.UTF8.GetBytes(Answer(Uri.UnescapeDataString(Mid(Context.Request.RawUrl, 8))))
            Context.Response.ContentType = "application/xml; charset=UTF-8"
            Context.Response.OutputStream.Write(Body, 0, Body.Length)
            Context.Response.Close()
        Loop
    End Sub

    Function Answer(ByVal Request As String) As String
        Dim Law As XmlElement
        If Request.StartsWith("lawdata/") Then
            Law = FindLaw(Mid(Request, 9))
            If Law IsNot Nothing Then Return Result(0, "", "<LawFullText>" & Law.OuterXml & "</LawFullText>")
        ElseIf Request.StartsWith("articles;") Then
            Dim LawNum As String = "", Article As String = ""
            For Each Part As String In Split(Request, ";")
                If Part.StartsWith("lawNum=") Then LawNum = Mid(Part, 8)
                If Part.StartsWith("article=") Then Article = Mid(Part, 9)
            Next
            Law = FindLaw(LawNum)
            If Law IsNot Nothing Then
                For Each Node As XmlNode In Law.SelectNodes("LawBody/MainProvision//Article")
                    If Node("ArticleTitle").InnerText = Article Then Return Result(0, "", "<LawContents>" & Node.OuterXml & "</LawContents>")
                Next
            End If
        End If
        Return Result(1, "該当するデータがありません。", "")
    End Function

    ' The sample law whose file is named by the law id, or whose LawNum is the law number.
    Function FindLaw(ByVal IdOrNumber As String) As XmlElement
        For Each File As String In IO.Directory.GetFiles(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "laws"), "*.xml")
            Dim Doc As New XmlDocument
            Doc.Load(File)
            If IO.Path.GetFileNameWithoutExtension(File) = IdOrNumber Or Doc.DocumentElement("LawNum").InnerText = IdOrNumber Then Return Doc.DocumentElement
        Next
        Return Nothing
    End Function

    Function Result(ByVal Code As Integer, ByVal Message As String, ByVal ApplData As String) As String
        Return "<?xml version=""1.0"" encoding=""UTF-8""?><DataRoot><Result><Code>" & Code & "</Code><Message>" & Message & "</Message></Result><ApplData>" & ApplData & "</ApplData></DataRoot>"
    End Function
End Module
