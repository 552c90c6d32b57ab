' STAND-IN for the Windows API Code Pack's taskbar jump list (Microsoft.WindowsAPICodePack), which
' no registry serves here, nor is there a Windows taskbar to show it. Only the members that the
' program calls; Refresh prints the list to standard output, where Windows would show it.
Namespace Microsoft.WindowsAPICodePack.Shell
    Public Structure IconReference
        Public ReadOnly Property ModuleName As String
        Public ReadOnly Property ResourceId As Integer

        Public Sub New(ByVal moduleName As String, ByVal resourceId As Integer)
            Me.ModuleName = moduleName
            Me.ResourceId = resourceId
        End Sub
    End Structure
End Namespace

Namespace Microsoft.WindowsAPICodePack.Taskbar

    Public Class JumpListLink
        Public Property Path As String
        Public Property Title As String
        Public Property Arguments As String = ""
        Public Property IconReference As Shell.IconReference

        Public Sub New(ByVal pathValue As String, ByVal titleValue As String)
            Path = pathValue
            Title = titleValue
        End Sub
    End Class

    Public Class JumpListCustomCategory
        Public ReadOnly Property Name As String
        Public ReadOnly Property Links As New List(Of JumpListLink)

        Public Sub New(ByVal categoryName As String)
            Name = categoryName
        End Sub

        Public Sub AddJumpListItems(ByVal ParamArray items As JumpListLink())
            Links.AddRange(items)
        End Sub
    End Class

    Public Class JumpList
        Private ReadOnly kategorie As New List(Of JumpListCustomCategory)

        Public Shared Function CreateJumpList() As JumpList
            Return New JumpList()
        End Function

        Public Sub ClearAllUserTasks()
        End Sub

        Public Sub AddCustomCategories(ByVal ParamArray customCategories As JumpListCustomCategory())
            kategorie.AddRange(customCategories)
        End Sub

        Public Sub Refresh()
            Console.WriteLine("Jump list:")
            For Each k As JumpListCustomCategory In kategorie
                Console.WriteLine("[" & k.Name & "]")
                For Each odkaz As JumpListLink In k.Links
                    Console.WriteLine("  " & odkaz.Title & " | " & odkaz.Path & " | " & odkaz.Arguments)
                Next
            Next
        End Sub
    End Class

End Namespace
