' Stand-in for Internet Explorer's automation types (SHDocVw, a COM library not to be had here):
' the browser class writes each URL it is navigated to on standard output.
Namespace Global.SHDocVw
    Public Interface IWebBrowser2
        Property Visible As Boolean
        ReadOnly Property HWND As Integer
        Sub Navigate(URL As String, Optional ByRef Flags As Object = Nothing, Optional ByRef TargetFrameName As Object = Nothing, Optional ByRef PostData As Object = Nothing, Optional ByRef Headers As Object = Nothing)
    End Interface

    Public Interface InternetExplorer
        Inherits IWebBrowser2
    End Interface

    <Runtime.InteropServices.ProgId("InternetExplorer.Application")>
    Public Class InternetExplorerApplication
        Implements InternetExplorer
        Public Property Visible As Boolean Implements IWebBrowser2.Visible
        Public ReadOnly Property HWND As Integer Implements IWebBrowser2.HWND
        Public Sub Navigate(URL As String, Optional ByRef Flags As Object = Nothing, Optional ByRef TargetFrameName As Object = Nothing, Optional ByRef PostData As Object = Nothing, Optional ByRef Headers As Object = Nothing) Implements IWebBrowser2.Navigate
            Console.WriteLine(URL)
        End Sub
    End Class
End Namespace
