' Opens Japanese tax-law articles in Internet Explorer from a palette form. Each law button calls
' Process with the law's name, number and ID and the article text from 条文番号. Depending on 条文モード,
' Process either writes the text returned by ServerAccess4 to a temporary HTML file and shows that
' file, or sends IE to the e-Gov document page for the law ID. Process stores the law it was given
' in CurrentLawName, CurrentLawNumber and CurrentLawCode, so the NEXT and PREV buttons act on the
' law opened last. The Shown handler builds or loads the article-number data, and closing the form
' deletes the temporary file whose path Process kept in datFile.
Option Explicit On

Imports System.Reflection
Imports SHDocVw  ' InternetExplorer

Public Class パレット
    Dim CurrentAN As String, FormerAN As String, LatterAN As String

    ''' <summary>
    ''' Win32 call used to bring the newly created IE window in front of this form after it is made
    ''' visible.
    ''' </summary>
    Private Declare Function SetForegroundWindow Lib "user32.dll" (ByVal hWnd As IntPtr) As Integer

    ''' <summary>
    ''' Shared entry point for every law button and for NEXT/PREV. LName, Lnum and Lcode are saved
    ''' first, so that NEXT and PREV can later replay the same law with a new article number.
    ''' </summary>
    Public Sub Process(ByVal LName As String, ByVal Lnum As String, ByVal Anum As String, ByVal Lcode As String)

        Dim WST As System.Diagnostics.Stopwatch = System.Diagnostics.Stopwatch.StartNew()
        ' Any runtime error jumps straight to L0, so a failed fetch, file write or browser launch
        ' ends the call with the error's message.
        On Error GoTo L0
        CurrentLawName = LName
        CurrentLawNumber = Lnum
        CurrentLawCode = Lcode
        ' Article mode renders locally. The fetched text is written to a single fixed file,
        ' temptemptemp.html, in the folder of appPath, so each call overwrites the previous page.
        If 条文モード.Checked Then '========================
            Dim Phrase As String = ServerAccess4(LName, Lnum, Lcode, Anum)
            Dim fNumber As Integer = FreeFile()
            ' datFile is kept at class level because パレット_FormClosing uses it to find and delete
            ' this file.
            datFile = Strings.Left(appPath, InStrRev(appPath, "\")) & "temptemptemp.html"
            ' The file is closed before IE is started, so the whole page has been written when IE
            ' reads it.
            FileOpen(fNumber, datFile, OpenMode.Output)
            PrintLine(fNumber, Phrase)
            FileClose(fNumber)
            Dim IE As InternetExplorer = CreateObject("InternetExplorer.Application", "")
            IE.Visible = True
            SetForegroundWindow(IE.HWND)
            ' IE is given a file URL built from the path, not the raw Windows path. Missing.Value
            ' leaves each optional Navigate argument unset.
            IE.Navigate(ConvertURL(datFile), Missing.Value, Missing.Value, Missing.Value, Missing.Value)
        Else '=======================================
            ' Whole-law mode skips the local file and points IE at the e-Gov document URL for the
            ' law ID, for example lawid=340AC0000000033 from the 所法 button.
            TargetURL = "https://elaws.e-gov.go.jp/document?lawid=" & Lcode
            Dim w As Long = LawCode(0, 3)
            For w = 0 To 21
                If Lcode = LawCode(w, 1) Then
                    w = LawCode(w, 3)
                    Exit For
                End If
            Next
            Dim IE As InternetExplorer = CreateObject("InternetExplorer.Application", "")
            IE.Visible = True
            SetForegroundWindow(IE.HWND)
            Dim st As Object = CreateObject("WScript.Shell")
            IE.Navigate(TargetURL, Missing.Value, Missing.Value, Missing.Value, Missing.Value)
        End If '==============================================================================
' Reached both after an error and by normal fall-through. Err.Number is 0 in the normal case, so
' the message box appears only when a step failed.
L0:
        If Err.Number <> 0 Then MsgBox(Err.Description, vbMsgBoxSetForeground, "租税法令参照パレット４")
        Dim Elapsed As String = Str(Math.Round(WST.Elapsed.TotalMilliseconds())) & "ms"
    End Sub
    ''' <summary>
    ''' Returns the first character, or an empty string when str is empty; the parsing loops below
    ''' take characters one at a time with it.
    ''' </summary>
    Public Function LeftMost(ByVal str As String) As String '1文字をLeft文字列を返す
        LeftMost = Strings.Left(str, 1)
    End Function
    Public Function ConvertURL(ByVal FN As String) As String
        Dim i As Integer = InStr(1, FN, ":")
        Dim Drive As String = Mid(FN, 1, i)
        Dim Filename As String = Mid(FN, i + 1)
        Dim str As String = "file:///" & Drive
        Do While Len(Filename) > 0
            Dim s As String = LeftMost(Filename)
            If s = "\" Then
                str = str & "/"
                Filename = Mid(Filename, 2)
            Else
                str = str & LeftMost(Filename)
                Filename = Mid(Filename, 2)
            End If
        Loop
        ConvertURL = str
    End Function
    ''' <summary>
    ''' Turns typed article input into kanji form. The input is first widened so that half- and
    ''' full-width digits are treated the same. Each run of digits is read as one number; the first
    ''' run is wrapped as 第…条, and each - or ー becomes の. Example: 12-3 widens to １２－３ and gives
    ''' 第十二条の三. Full-width spaces are dropped and every other character is copied unchanged.
    ''' </summary>
    Public Function NormalizeANum(ByVal T As String) As String
        NormalizeANum = ""
        Dim flgBeginning As Boolean = True
        Dim T0 As String = StrConv(T, VbStrConv.Wide)
        Do While Len(T0) > 0
            Dim U As String = LeftMost(T0)
            If U >= "０" And U <= "９" Then
                ' The run's value is built digit by digit (w = w*10 + d), so １２ gives 1 and then
                ' 12 before ConvToKansuuji is called.
                Dim w As Integer = Val(StrConv(LeftMost(T0), VbStrConv.Narrow))
                T0 = Mid(T0, 2)
                Do While Len(T0) > 0
                    Dim V As String = LeftMost(T0)
                    If V < "０" Or V > "９" Then
                        Exit Do
                    End If
                    w = w * 10 + Val(StrConv(LeftMost(T0), VbStrConv.Narrow))
                    T0 = Mid(T0, 2)
                Loop
                If flgBeginning Then NormalizeANum = NormalizeANum & "第"
                NormalizeANum = NormalizeANum & ConvToKansuuji(w)
                ' flgBeginning is cleared after the first number, so later numbers such as the 三
                ' in 第十二条の三 get no 第 or 条.
                If flgBeginning Then NormalizeANum = NormalizeANum & "条" : flgBeginning = False
            ElseIf U = "－" Or U = "ー" Then
                NormalizeANum = NormalizeANum & "の"
                T0 = Mid(T0, 2)
            ElseIf U = "　" Then '全角スペースを無視
                T0 = Mid(T0, 2)
            Else
                NormalizeANum = NormalizeANum & LeftMost(T0)
                T0 = Mid(T0, 2)
            End If
        Loop
    End Function
    ''' <summary>
    ''' Builds kanji one place at a time, omitting 一 before 百 and 十 as in 百三 or 十二. For 234: 二百,
    ''' then remainder 34 gives 三十, then 4 gives 四, so the result is 二百三十四. Zero gives an empty
    ''' string. Values of 1000 and up add one 千 and then continue with Num mod 1000.
    ''' </summary>
    Public Function ConvToKansuuji(ByVal Num As Long) As String
        ConvToKansuuji = ""
        If Num >= 1000 Then ConvToKansuuji = ConvToKansuuji & "千" : Num = Num - Int(Num / 1000) * 1000
        Dim wL As Double
        If Num >= 100 Then
            wL = Int(Num / 100)
            Select Case wL
                Case 1 : ConvToKansuuji = ConvToKansuuji & "百"
                Case 2 : ConvToKansuuji = ConvToKansuuji & "二百"
                Case 3 : ConvToKansuuji = ConvToKansuuji & "三百"
                Case 4 : ConvToKansuuji = ConvToKansuuji & "四百"
                Case 5 : ConvToKansuuji = ConvToKansuuji & "五百"
                Case 6 : ConvToKansuuji = ConvToKansuuji & "六百"
                Case 7 : ConvToKansuuji = ConvToKansuuji & "七百"
                Case 8 : ConvToKansuuji = ConvToKansuuji & "八百"
                Case 9 : ConvToKansuuji = ConvToKansuuji & "九百"
            End Select
            Num = Num - Int(Num / 100) * 100
        End If
        Dim w As Double
        If Num >= 10 Then
            w = Int(Num / 10)
            Select Case w
                Case 1 : ConvToKansuuji = ConvToKansuuji & "十"
                Case 2 : ConvToKansuuji = ConvToKansuuji & "二十"
                Case 3 : ConvToKansuuji = ConvToKansuuji & "三十"
                Case 4 : ConvToKansuuji = ConvToKansuuji & "四十"
                Case 5 : ConvToKansuuji = ConvToKansuuji & "五十"
                Case 6 : ConvToKansuuji = ConvToKansuuji & "六十"
                Case 7 : ConvToKansuuji = ConvToKansuuji & "七十"
                Case 8 : ConvToKansuuji = ConvToKansuuji & "八十"
                Case 9 : ConvToKansuuji = ConvToKansuuji & "九十"
            End Select
            Num = Num - Int(Num / 10) * 10
        End If
        Select Case Num
            Case 0
            Case 1 : ConvToKansuuji = ConvToKansuuji & "一"
            Case 2 : ConvToKansuuji = ConvToKansuuji & "二"
            Case 3 : ConvToKansuuji = ConvToKansuuji & "三"
            Case 4 : ConvToKansuuji = ConvToKansuuji & "四"
            Case 5 : ConvToKansuuji = ConvToKansuuji & "五"
            Case 6 : ConvToKansuuji = ConvToKansuuji & "六"
            Case 7 : ConvToKansuuji = ConvToKansuuji & "七"
            Case 8 : ConvToKansuuji = ConvToKansuuji & "八"
            Case 9 : ConvToKansuuji = ConvToKansuuji & "九"
        End Select
    End Function
    ''' <summary>
    ''' Reverse of ConvToKansuuji for numbers up to 千 plus three digits. A leading digit is held in
    ''' w until the 百 or 十 that follows multiplies it. For 二百三十四: w=2, then 百 adds 200, then w=3,
    ''' then 十 adds 30, and the final 四 is added as 4, giving 234. A bare 百 or 十 counts as one of
    ''' that unit, and an empty string gives 0.
    ''' </summary>
    Private Function ConvToNumber(ByVal KNum As String) As Integer
        Dim w As Integer = 0
        If Mid(KNum, 1, 1) = "千" Then
            ConvToNumber = 1000
            KNum = Mid(KNum, 2)
        Else
            ConvToNumber = 0
        End If
        Select Case Mid(KNum, 1, 1)
            Case "一" : w = 1 : KNum = Mid(KNum, 2)
            Case "二" : w = 2 : KNum = Mid(KNum, 2)
            Case "三" : w = 3 : KNum = Mid(KNum, 2)
            Case "四" : w = 4 : KNum = Mid(KNum, 2)
            Case "五" : w = 5 : KNum = Mid(KNum, 2)
            Case "六" : w = 6 : KNum = Mid(KNum, 2)
            Case "七" : w = 7 : KNum = Mid(KNum, 2)
            Case "八" : w = 8 : KNum = Mid(KNum, 2)
            Case "九" : w = 9 : KNum = Mid(KNum, 2)
            ' 百 or 十 with no digit before it is left unconsumed and sets w=1, so 十二 is read as
            ' 1×10 + 2 = 12.
            Case "百", "十" : w = 1
        End Select
        If Mid(KNum, 1, 1) = "百" Then
            ConvToNumber = ConvToNumber + w * 100
            w = 0
            KNum = Mid(KNum, 2)
            Select Case Mid(KNum, 1, 1)
                Case "一" : w = 1 : KNum = Mid(KNum, 2)
                Case "二" : w = 2 : KNum = Mid(KNum, 2)
                Case "三" : w = 3 : KNum = Mid(KNum, 2)
                Case "四" : w = 4 : KNum = Mid(KNum, 2)
                Case "五" : w = 5 : KNum = Mid(KNum, 2)
                Case "六" : w = 6 : KNum = Mid(KNum, 2)
                Case "七" : w = 7 : KNum = Mid(KNum, 2)
                Case "八" : w = 8 : KNum = Mid(KNum, 2)
                Case "九" : w = 9 : KNum = Mid(KNum, 2)
                Case "十" : w = 1
            End Select
        End If
        If Mid(KNum, 1, 1) = "十" Then
            ConvToNumber = ConvToNumber + w * 10
            w = 0
            KNum = Mid(KNum, 2)
            If KNum <> "" Then
                Select Case Mid(KNum, 1, 1)
                    Case "一" : w = 1
                    Case "二" : w = 2
                    Case "三" : w = 3
                    Case "四" : w = 4
                    Case "五" : w = 5
                    Case "六" : w = 6
                    Case "七" : w = 7
                    Case "八" : w = 8
                    Case "九" : w = 9
                    Case Else : w = 0
                End Select
            End If
        End If
        ConvToNumber = ConvToNumber + w
    End Function
    ''' <summary>
    ''' On first display, when InFile is missing, the article-number data is built before it is
    ''' loaded. The button caption is changed and repainted around the long synchronous call,
    ''' because the UI thread cannot repaint while ArticleNumbersSetUp runs.
    ''' </summary>
    Private Sub パレット_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If Dir(InFile) = "" Then

            If MsgBox("条文番号情報がないので、作成します。" & vbCr & "所要時間は通常１～２分程度です。", vbMsgBoxSetForeground, "租税法令参照パレット４") <> vbOK Then Exit Sub

            メンテナンス.Text = "処理中です！"
            メンテナンス.ForeColor = Color.Black
            メンテナンス.Refresh()
            ArticleNumbersSetUp()
            メンテナンス.Text = "メンテナンス"
            メンテナンス.ForeColor = Color.White
            メンテナンス.Refresh()
        End If
        ArticleNumbersLoad()
        ' The last ArticleNumbers entry, from its fourth character on, is split on / into 22
        ' fields, one for each LawCode row 0–21.
        Dim w As String() = Split(Mid(ArticleNumbers(MaxRN), 4), "/", -1, CompareMethod.Text)
        Dim s As Long
        For s = 0 To 21
            ' Str puts a leading space before non-negative values, so LawCode(s, 3) holds text
            ' such as " 120" rather than "120".
            LawCode(s, 3) = Str(Val(w(s)) * Val(LawCode(s, 4)))
        Next
    End Sub


    Private Sub メンテナンス_Click(sender As Object, e As EventArgs) Handles メンテナンス.Click
        ' ArticleNumbers(0) is shown as the time of the previous update. Only Yes starts the
        ' rebuild; No or closing the box leaves the data as it is.
        If MsgBox("前回は、" & ArticleNumbers(0) & "に更新しました。" & vbCr & "条文番号情報を更新しますか？" & vbCr & "所要時間は１～２分程度です。", vbYesNo + vbMsgBoxSetForeground, "租税法令参照パレット４") <> vbYes Then Exit Sub
        メンテナンス.Text = "処理中です！"
        メンテナンス.ForeColor = Color.Black
        メンテナンス.Refresh()
        ArticleNumbersSetUp()
        メンテナンス.Text = "メンテナンス"
        メンテナンス.ForeColor = Color.White
        メンテナンス.Refresh()
    End Sub


    ''' <summary>
    ''' Converts kanji form back to dashed Arabic form, for example 第十二条の三の二 gives 12-3-2. S must
    ''' start with one character before the number and must contain 条; with no 条, the length passed
    ''' to Mid is negative and the call raises an error. 第五条 with nothing after 条 returns just 5.
    ''' </summary>
    Public Function KanjiToSuuji(ByVal S As String) As String
        Dim w As String = Mid(S, 2, InStr(S, "条") - 2)
        KanjiToSuuji = ConvToNumber(w)
        S = Mid(S, InStr(S, "条") + 1)
        If Strings.Left(S, 1) = "の" Then S = Mid(S, 2)
        ' Each の-separated part except the last is converted inside the loop; the last part, which
        ' has no の after it, is added after the loop.
        Do While True
            If Len(S) = 0 Then Exit Function
            If InStr(S, "の") < 1 Then Exit Do
            w = Mid(S, 1, InStr(S, "の") - 1)
            KanjiToSuuji = KanjiToSuuji & "-" & ConvToNumber(w)
            S = Mid(S, InStr(S, "の") + 1)
        Loop
        KanjiToSuuji = KanjiToSuuji & "-" & ConvToNumber(S)
    End Function

    ''' <summary>
    ''' Copies the 条文番号 text and appends a dot after each number that starts with 1–9 and continues
    ''' with digits or hyphens, so 12-3 becomes 12-3. before it is sent to Process with the saved
    ''' law. A leading 0 is not treated as the start of a number. Pressing again on 12-3. gives
    ''' 12-3.. because the existing dot is copied as well.
    ''' </summary>
    Private Sub NEXT_BTN_Click(sender As Object, e As EventArgs) Handles NEXT_BTN.Click
        Dim p As String = 条文番号.Text
        Dim NewANum As String = ""
        Do While Len(p) > 0
            Dim i As String = Strings.Left(p, 1)
            If i >= "1" And i <= "9" Then
                NewANum = NewANum & Strings.Left(p, 1) : p = Mid(p, 2)
                Do While Len(p) > 0
                    Dim j As String = Strings.Left(p, 1)
                    If (j < "0" Or j > "9") And j <> "-" Then Exit Do
                    NewANum = NewANum & Strings.Left(p, 1) : p = Mid(p, 2)
                Loop
                NewANum = NewANum & "."
            Else
                NewANum = NewANum & Strings.Left(p, 1) : p = Mid(p, 2)
            End If
        Loop
        With 条文番号
            .Text = NewANum
            .Refresh()
        End With
        Process(CurrentLawName, CurrentLawNumber, NewANum, CurrentLawCode)
    End Sub

    ''' <summary>
    ''' Same scan as NEXT_BTN_Click, but the dot goes before each number, so 12-3 becomes .12-3.
    ''' </summary>
    Private Sub PREV_BTN_Click(sender As Object, e As EventArgs) Handles PREV_BTN.Click
        Dim p As String = 条文番号.Text
        Dim NewANum As String = ""
        Do While Len(p) > 0
            Dim i As String = Strings.Left(p, 1)
            If i >= "1" And i <= "9" Then
                NewANum = NewANum & "." & Strings.Left(p, 1) : p = Mid(p, 2)
                Do While Len(p) > 0
                    Dim j As String = Strings.Left(p, 1)
                    If (j < "0" Or j > "9") And j <> "-" Then Exit Do
                    NewANum = NewANum & Strings.Left(p, 1) : p = Mid(p, 2)
                Loop
            Else
                NewANum = NewANum & Strings.Left(p, 1) : p = Mid(p, 2)
            End If
        Loop
        With 条文番号
            .Text = NewANum
            .Refresh()
        End With
        Process(CurrentLawName, CurrentLawNumber, NewANum, CurrentLawCode)
    End Sub

    ''' <summary>
    ''' Each law button passes the law's name, its promulgation number, the current 条文番号 text and
    ''' the law ID; in whole-law mode only the ID reaches the URL.
    ''' </summary>
    Private Sub 所法_Click(sender As Object, e As EventArgs) Handles 所法.Click
        Process("所得税法", "昭和四十年法律第三十三号", 条文番号.Text, "340AC0000000033")
    End Sub
    Private Sub 所令_Click(sender As Object, e As EventArgs) Handles 所令.Click
        Process("所得税法施行令", "昭和四十年政令第九十六号", 条文番号.Text, "340CO0000000096")
    End Sub
    Private Sub 所規_Click(sender As Object, e As EventArgs) Handles 所規.Click
        Process("所得税法施行規則", "昭和四十年大蔵省令第十一号", 条文番号.Text, "340M50000040011")
    End Sub
    Private Sub 相法_Click(sender As Object, e As EventArgs) Handles 相法.Click
        Process("相続税法", "昭和二十五年法律第七十三号", 条文番号.Text, "325AC0000000073")
    End Sub
    Private Sub 相令_Click(sender As Object, e As EventArgs) Handles 相令.Click
        Process("相続税法施行令", "昭和二十五年政令第七十一号", 条文番号.Text, "325CO0000000071")
    End Sub
    Private Sub 相規_Click(sender As Object, e As EventArgs) Handles 相規.Click
        Process("相続税法施行規則", "昭和二十五年大蔵省令第十七号", 条文番号.Text, "325M50000040017")
    End Sub
    Private Sub 法法_Click(sender As Object, e As EventArgs) Handles 法法.Click
        Process("法人税法", "昭和四十年法律第三十四号", 条文番号.Text, "340AC0000000034")
    End Sub
    Private Sub 法令_Click(sender As Object, e As EventArgs) Handles 法令.Click
        Process("法人税法施行令", "昭和四十年政令第九十七号", 条文番号.Text, "340CO0000000097")
    End Sub
    Private Sub 法規_Click(sender As Object, e As EventArgs) Handles 法規.Click
        Process("法人税法施行規則", "昭和四十年大蔵省令第十二号", 条文番号.Text, "340M50000040012")
    End Sub
    Private Sub 消法_Click(sender As Object, e As EventArgs) Handles 消法.Click
        Process("消費税法", "昭和六十三年法律第百八号", 条文番号.Text, "363AC0000000108")
    End Sub
    Private Sub 消令_Click(sender As Object, e As EventArgs) Handles 消令.Click
        Process("消費税施行令", "昭和六十三年政令第三百六十号", 条文番号.Text, "363CO0000000360")
    End Sub
    Private Sub 消規_Click(sender As Object, e As EventArgs) Handles 消規.Click
        Process("消費税法施行規則", "昭和六十三年大蔵省令第五十三号", 条文番号.Text, "363M50000040053")
    End Sub
    Private Sub 措法_Click(sender As Object, e As EventArgs) Handles 措法.Click
        Process("租税特別措置法", "昭和三十二年法律第二十六号", 条文番号.Text, "332AC0000000026")
    End Sub
    Private Sub 措令_Click(sender As Object, e As EventArgs) Handles 措令.Click
        Process("租税特別措置法施行令", "昭和三十二年政令第四十三号", 条文番号.Text, "332CO0000000043")
    End Sub
    Private Sub 措規_Click(sender As Object, e As EventArgs) Handles 措規.Click
        Process("租税特別措置法施行規則", "昭和三十二年大蔵省令第十五号", 条文番号.Text, "332M50000040015")
    End Sub
    Private Sub 通法_Click(sender As Object, e As EventArgs) Handles 通法.Click
        Process("国税通則法", "昭和三十七年法律第六十六号", 条文番号.Text, "337AC0000000066")
    End Sub
    Private Sub 通令_Click(sender As Object, e As EventArgs) Handles 通令.Click
        Process("国税通則法施行令", "昭和三十七年政令第百三十五号", 条文番号.Text, "337CO0000000135")
    End Sub
    Private Sub 通規_Click(sender As Object, e As EventArgs) Handles 通規.Click
        Process("国税通則法施行規則", "昭和三十七年大蔵省令第二十八号", 条文番号.Text, "337M50000040028")
    End Sub
    Private Sub 徴法_Click(sender As Object, e As EventArgs) Handles 徴法.Click
        Process("国税徴収法", "昭和三十四年法律第百四十七号", 条文番号.Text, "334AC0000000147")
    End Sub
    Private Sub 徴令_Click(sender As Object, e As EventArgs) Handles 徴令.Click
        Process("国税徴収法施行令", "昭和三十四年政令第三百二十九号", 条文番号.Text, "334CO0000000329")
    End Sub
    Private Sub 徴規_Click(sender As Object, e As EventArgs) Handles 徴規.Click
        Process("国税徴収法施行規則", "昭和三十七年大蔵省令第三十一号", 条文番号.Text, "337M50000040031")
    End Sub
    Private Sub 憲法_Click(sender As Object, e As EventArgs) Handles 憲法.Click
        Process("日本国憲法", "昭和二十一年憲法", 条文番号.Text, "321CONSTITUTION")
    End Sub
    ''' <summary>
    ''' Opens the e-Gov law search page directly, without going through Process or changing the
    ''' saved current law.
    ''' </summary>
    Private Sub その他_Click(sender As Object, e As EventArgs) Handles その他.Click
        Dim IE As SHDocVw.IWebBrowser2 = CreateObject("InternetExplorer.Application", "")
        IE.Visible = True
        IE.Navigate("https://elaws.e-gov.go.jp/search/elawsSearch/elaws_search/lsg0100/", Missing.Value, Missing.Value, Missing.Value, Missing.Value)
    End Sub
    Private Sub パレット_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' InStrRev returns 0 when the name is absent, so the file is deleted only after Process
        ' has set datFile in article mode; if datFile is still empty, nothing is deleted.
        If InStrRev(datFile, "temptemptemp.html") Then Kill(datFile)
    End Sub
End Class
