' Holds the form's shared state: settings files read through IniReader from the Windows system
' folder and the application folder, plus defaults for activation, remaining attempts, selected
' section and item, image name and message. Field initializers run before the constructor's
' InitializeComponent call, so these values are ready before any control exists.
Imports System.ComponentModel, System.Threading
Imports System.Windows.Forms, System, System.Collections
Imports Gold_EasyStart.workIni
Imports Microsoft.Win32
Imports Microsoft.WindowsAPICodePack.Shell.PropertySystem

Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Security.Cryptography

Partial Public Class Form1
    ''' <summary>
    ''' The trailing slash lets file names be appended directly, as ini7 does below.
    ''' </summary>
    Dim apppath As String = My.Application.Info.DirectoryPath & "/"
    ''' <summary>
    ''' The system folder is machine-wide, so every copy of the application on this computer reads
    ''' the same myGold.ini.
    ''' </summary>
    Dim Sysini As New IniReader(System.Environment.GetFolderPath(System.Environment.SpecialFolder.System) & "\myGold.ini")
    Dim ini As New IniReader(My.Application.Info.DirectoryPath & "\set.ini")
    Dim ini7 As New IniReader(apppath & "data7.ini")

    Private actPokusůZbývá As Integer = 7

    Dim pcverze As String = "8.0"
    Dim oznaceniprogramu As String = "1980"
    Dim aktivováno As Boolean = False
    Dim CommandInputArg As String = ""

    Dim zvolenásekce As String = "1"
    Dim zvolenápoložka As String = ""
    Dim imgpath As String = "Image1"

    Dim message As String = "nezobrazeno"

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
