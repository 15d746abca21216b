' Stand-in for Windows Script Host's WScript.Shell (a COM object not to be had here): Process creates
' one and calls nothing on it.
<Runtime.InteropServices.ProgId("WScript.Shell")>
Public Class WshShell
End Class
