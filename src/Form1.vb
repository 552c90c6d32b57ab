' Partial designer-generated Krypton form class holding a Windows taskbar jump list and a string
' field.
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports Gold_EasyStart.workIni


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Dim MYjumplist As JumpList
    Dim gspExist As String

End Class
