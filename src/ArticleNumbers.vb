Partial Class パレット
    ''' <summary>
    ''' Rebuilds InFile from the law API: record 0 the time of the rebuild, then law by law in LawCode
    ''' row order a record "NN:number" for each article of the law's main provision, and last "IX:"
    ''' with the record numbers where each law's block begins, joined by "/". Ends with them loaded
    ''' and each law's start in LawCode(s, 3), as パレット_Shown keeps it.
    ''' </summary>
    Public Sub ArticleNumbersSetUp()
        Dim Records As New List(Of String) From {CStr(Now)}
        Dim Starts(21) As String, s As Integer
        ProgressBar1.Maximum = 22
        For s = 0 To 21
            Starts(s) = Records.Count
            LawCode(s, 3) = Str(Records.Count * Val(LawCode(s, 4)))
            Dim Node As Xml.XmlNode
            For Each Node In LawAPI("lawdata/" & LawCode(s, 1)).SelectNodes("DataRoot/ApplData/LawFullText/Law/LawBody/MainProvision//Article/ArticleTitle")
                Records.Add(Format(s, "00") & ":" & KanjiToSuuji(Node.InnerText))
            Next
            ProgressBar1.Value = s + 1
            ProgressBar1.Refresh()
        Next
        Records.Add("IX:" & Join(Starts, "/"))
        Dim fNumber As Integer = FreeFile()
        FileOpen(fNumber, InFile, OpenMode.Output)
        For Each Record As String In Records
            PrintLine(fNumber, Record)
        Next
        FileClose(fNumber)
        ArticleNumbersLoad()
    End Sub

    ' Reads InFile into ArticleNumbers(0 to MaxRN).
    Public Sub ArticleNumbersLoad()
        Dim Records As New List(Of String)
        Dim fNumber As Integer = FreeFile()
        FileOpen(fNumber, InFile, OpenMode.Input)
        Do Until EOF(fNumber)
            Records.Add(LineInput(fNumber))
        Loop
        FileClose(fNumber)
        ArticleNumbers = Records.ToArray()
        MaxRN = UBound(ArticleNumbers)
    End Sub
End Class
