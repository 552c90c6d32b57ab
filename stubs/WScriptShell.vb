' STAND-IN for the WScript.Shell COM object, which has no COM to live in here. CreateObject finds
' this class by its ProgId. Only CreateShortcut(path).TargetPath, read from the .lnk file itself
' (Shell Link format: header, optional target ID list, LinkInfo's local base path).
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

<ComVisible(True), ProgId("WScript.Shell")>
Public Class WScriptShell

    Public Function CreateShortcut(ByVal pathLink As String) As WshShortcut
        If Not pathLink.EndsWith(".lnk", StringComparison.OrdinalIgnoreCase) Then
            Throw New COMException("Shortcut path must end with .lnk")
        End If
        Return New WshShortcut(pathLink)
    End Function

End Class

<ComVisible(True)>
Public Class WshShortcut
    Public ReadOnly Property FullName As String
    Public ReadOnly Property TargetPath As String = ""

    Friend Sub New(ByVal pathLink As String)
        FullName = pathLink
        If File.Exists(pathLink) Then TargetPath = ČtiCíl(File.ReadAllBytes(pathLink))
    End Sub

    Private Shared Function ČtiCíl(ByVal data As Byte()) As String
        Const HasLinkTargetIDList As Integer = 1, HasLinkInfo As Integer = 2
        Dim příznaky As Integer = BitConverter.ToInt32(data, &H14)
        Dim pozice As Integer = BitConverter.ToInt32(data, 0) ' HeaderSize, 0x4C
        If (příznaky And HasLinkTargetIDList) <> 0 Then pozice += 2 + BitConverter.ToUInt16(data, pozice)
        If (příznaky And HasLinkInfo) = 0 Then Return ""
        Dim hlavička As Integer = BitConverter.ToInt32(data, pozice + 4)
        If (BitConverter.ToInt32(data, pozice + 8) And 1) = 0 Then Return "" ' no VolumeIDAndLocalBasePath
        If hlavička >= &H24 Then
            Return Řetězec(data, pozice + BitConverter.ToInt32(data, pozice + &H1C), Encoding.Unicode) &
                   Řetězec(data, pozice + BitConverter.ToInt32(data, pozice + &H20), Encoding.Unicode)
        End If
        Return Řetězec(data, pozice + BitConverter.ToInt32(data, pozice + &H10), Encoding.Default) &
               Řetězec(data, pozice + BitConverter.ToInt32(data, pozice + &H18), Encoding.Default)
    End Function

    ''' <summary>A NUL-terminated string at offset.</summary>
    Private Shared Function Řetězec(ByVal data As Byte(), ByVal offset As Integer, ByVal kódování As Encoding) As String
        Dim šířka As Integer = If(kódování Is Encoding.Unicode, 2, 1)
        Dim konec As Integer = offset
        Do While konec + šířka <= data.Length AndAlso (data(konec) <> 0 OrElse (šířka = 2 AndAlso data(konec + 1) <> 0))
            konec += šířka
        Loop
        Return kódování.GetString(data, offset, konec - offset)
    End Function
End Class
