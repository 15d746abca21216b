Module Module1
    ' The law that Process was last called for, so NEXT and PREV can reissue it.
    Public CurrentLawName As String, CurrentLawNumber As String, CurrentLawCode As String
    Public appPath As String = Replace(Application.ExecutablePath, "/", "\")
    ' datFile is the page that Process writes; TargetURL the whole-law URL.
    Public datFile As String, TargetURL As String
    ' The article-number file, in the same folder as datFile.
    Public InFile As String = Strings.Left(appPath, InStrRev(appPath, "\")) & "ArticleNumbers.txt"
    ' One row per law button, in the order of their click handlers: column 1 the law id, column 3
    ' the law's first record in ArticleNumbers (filled by パレット_Shown), column 4 "1".
    Public LawCode(21, 4) As String
    ' The records of InFile, 0 to MaxRN.
    Public ArticleNumbers() As String, MaxRN As Long

    Sub New()
        Dim Ids As String() = Split("340AC0000000033 340CO0000000096 340M50000040011 325AC0000000073 325CO0000000071 325M50000040017 340AC0000000034 340CO0000000097 340M50000040012 363AC0000000108 363CO0000000360 363M50000040053 332AC0000000026 332CO0000000043 332M50000040015 337AC0000000066 337CO0000000135 337M50000040028 334AC0000000147 334CO0000000329 337M50000040031 321CONSTITUTION")
        Dim s As Integer
        For s = 0 To 21
            LawCode(s, 1) = Ids(s)
            LawCode(s, 4) = "1"
        Next
    End Sub
End Module
