Imports Gold_EasyStart.workIni

Imports System.Diagnostics
Imports System.ComponentModel
Imports Microsoft.WindowsAPICodePack.Taskbar


Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    ''' <summary>
    ''' Keeps the form's version check, jump list and general settings in step with the ini files. A
    ''' background worker downloads a version text into dwn.txt beside the program, and
    ''' timKontrolaAktualizace later reads its first line and compares it with pcverze.
    ''' zápisJumplistu creates a new jump list and has WriteJumpList fill it from up to ten names in
    ''' set.ini's JumpList section, each resolved to a path through data7.ini. Settings handlers
    ''' apply a change at once and flag it as unsaved until btnSetSave writes it to set.ini. The
    ''' tray handlers read those saved values, so HideToSysTray and OnTask act only after a save.
    ''' </summary>
    Private Sub bgwActDateDown_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwActDateDown.DoWork
        Try
            ' An old dwn.txt is removed first because RenameFile below fails when the target name
            ' already exists, and a leftover file would show an old version.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\dwn.txt") Then
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\dwn.txt")
            End If
            ' The download goes to a name without an extension and is renamed only after it
            ' finishes, so the timer, which reads only dwn.txt, never sees a partial file. The
            ' timeout is 999999 ms, about 16.7 minutes, and overwrite is on.
            My.Computer.Network.DownloadFile("http://vendor.example/aktual/verges.txt", My.Application.Info.DirectoryPath & "\dwn", Nothing, Nothing, False, 999999, True)
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\dwn") Then
                My.Computer.FileSystem.RenameFile(My.Application.Info.DirectoryPath & "\dwn", "dwn.txt")
            End If
        Catch ex As Exception
            ' On any failure dwn.txt is deleted, so the timer reports that the version is unknown.
            ' The inner Try hides the error when the file is already gone.
            Try
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\dwn.txt")
            Catch ex2 As Exception

            End Try
        End Try
    End Sub


    Private Sub timKontrolaAktualizace_Tick(sender As System.Object, e As System.EventArgs) Handles timKontrolaAktualizace.Tick
        ' actPokusůZbývá starts at 7 and drops by one on each tick. The timer is disabled on the
        ' tick that finds 0, so it runs 8 times in all. That last tick still reads the file.
        If actPokusůZbývá = 0 Then timKontrolaAktualizace.Enabled = False Else actPokusůZbývá -= 1
        Dim verze As String
        Try
            ' Legacy file number 1 is used. The Catch also calls FileClose(1), so a failed
            ' LineInput does not leave the number open for the next tick.
            FileOpen(1, My.Application.Info.DirectoryPath & "\dwn.txt", OpenMode.Input)
            verze = LineInput(1)
            FileClose(1)
            ' Both values are strings, so they are compared as text, character by character. "8.1"
            ' is greater than "8.0", but "10.0" is not, because '1' sorts before '8'.
            If verze > pcverze Then
                btnStáhnouNovouVerzi.Visible = True
                Me.panAktual.StateCommon.Back.Color1 = Color.FromArgb(255, 128, 255) '- Krypton má vlastní barvy
                Me.Refresh()
            Else
                btnStáhnouNovouVerzi.Visible = False
                Me.panAktual.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234) '- Krypton má vlastní barvy
                Me.Refresh()
            End If
        Catch ex As Exception
            FileClose(1)
            btnStáhnouNovouVerzi.Visible = False
            Me.panAktual.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255) '- Krypton má vlastní barvy
            Me.Refresh()
            ' The failure text replaces the version in lblWebVerze. The pink 255,192,255 differs
            ' from the stronger 255,128,255 used when a newer version is found.
            verze = "Nepodařilo se zjistit, zkuste to prosím později"
        End Try
        lblWebVerze.Text = verze
    End Sub

    Private Sub btnStáhnouNovouVerzi_Click(sender As System.Object, e As System.EventArgs) Handles btnStáhnouNovouVerzi.Click
        Dim prohlížeč As New WebBrowser
        prohlížeč.Url = New Uri("https://vendor.example/download/ges.exe")
    End Sub

    ''' <summary>
    ''' ProgressBar1.Text is used as a counter. Each tick adds 1, and at 100 the timer stops and the
    ''' form is enabled. If the text cannot be read as a number, the Catch ends the wait at once in
    ''' the same way.
    ''' </summary>
    Private Sub timNeaktivováno_Tick(sender As System.Object, e As System.EventArgs) Handles timNeaktivováno.Tick
        Try
            Me.ProgressBar1.Text += 1
            If Me.ProgressBar1.Text = 100 Then
                Me.timNeaktivováno.Enabled = False
                Me.Enabled = True
            End If
        Catch ex As Exception
            Me.timNeaktivováno.Enabled = False
            Me.Enabled = True
        End Try
    End Sub

    Private Sub btnAktivovat_Click(sender As System.Object, e As System.EventArgs) Handles btnAktivovat.Click
        TabControl.SelectedTabPage = TabActivation
    End Sub


    ''' <summary>
    ''' Each slot 1–10 takes its item name from set.ini and uses it as the section name in data7.ini
    ''' to find Path. A link is added only when that path exists as a file, so an empty slot or a
    ''' missing file is left out. Each slot has its own Try, so a failure drops only that slot.
    ''' </summary>
    Private Sub WriteJumpList()
        Dim cf As New JumpListCustomCategory("Připojené položky")
        Dim item1 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item1Name", ""), "Path", "")) Then
                ' Every link starts GesQRun.exe from the program folder with Me.Text as its title.
                ' The item is chosen by the argument set below.
                item1 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item1.Title = ini.ReadString("JumpList", "Item1Name", "")
                ' The name is wrapped in double quotes, so a name with spaces reaches GesQRun.exe
                ' as one argument.
                item1.Arguments = Chr(34) & ini.ReadString("JumpList", "Item1Name", "") & Chr(34)
                Try
                    ' The icon is the first icon of the shortcut's resolved target. If this fails,
                    ' the link is still added, but without an icon.
                    item1.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item1Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try
                cf.AddJumpListItems(item1)
            End If
        Catch ex As Exception

        End Try
        Dim item2 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item2Name", ""), "Path", "")) Then
                item2 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item2.Title = ini.ReadString("JumpList", "Item2Name", "")
                item2.Arguments = Chr(34) & ini.ReadString("JumpList", "Item2Name", "") & Chr(34)
                Try
                    item2.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item2Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try
                cf.AddJumpListItems(item2)
            End If
        Catch ex As Exception

        End Try
        Dim item3 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item3Name", ""), "Path", "")) Then
                item3 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item3.Title = ini.ReadString("JumpList", "Item3Name", "")
                item3.Arguments = Chr(34) & ini.ReadString("JumpList", "Item3Name", "") & Chr(34)
                Try
                    item3.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item3Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try

                cf.AddJumpListItems(item3)
            End If
        Catch ex As Exception

        End Try
        Dim item4 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item4Name", ""), "Path", "")) Then
                item4 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item4.Title = ini.ReadString("JumpList", "Item4Name", "")
                item4.Arguments = Chr(34) & ini.ReadString("JumpList", "Item4Name", "") & Chr(34)
                Try
                    item4.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item4Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try

                cf.AddJumpListItems(item4)
            End If
        Catch ex As Exception

        End Try
        Dim item5 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item5Name", ""), "Path", "")) Then
                item5 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item5.Title = ini.ReadString("JumpList", "Item5Name", "")
                item5.Arguments = Chr(34) & ini.ReadString("JumpList", "Item5Name", "") & Chr(34)
                Try
                    item5.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item5Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try

                cf.AddJumpListItems(item5)
            End If
        Catch ex As Exception

        End Try
        Dim item6 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item6Name", ""), "Path", "")) Then
                item6 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item6.Title = ini.ReadString("JumpList", "Item6Name", "")
                item6.Arguments = Chr(34) & ini.ReadString("JumpList", "Item6Name", "") & Chr(34)
                Try
                    item6.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item6Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try

                cf.AddJumpListItems(item6)
            End If
        Catch ex As Exception

        End Try
        Dim item7 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item7Name", ""), "Path", "")) Then
                item7 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item7.Title = ini.ReadString("JumpList", "Item7Name", "")
                item7.Arguments = Chr(34) & ini.ReadString("JumpList", "Item7Name", "") & Chr(34)
                Try
                    item7.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item7Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try

                cf.AddJumpListItems(item7)
            End If
        Catch ex As Exception

        End Try
        Dim item8 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item8Name", ""), "Path", "")) Then
                item8 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item8.Title = ini.ReadString("JumpList", "Item8Name", "")
                item8.Arguments = Chr(34) & ini.ReadString("JumpList", "Item8Name", "") & Chr(34)
                Try
                    item8.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item8Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try

                cf.AddJumpListItems(item8)
            End If
        Catch ex As Exception

        End Try
        Dim item9 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item9Name", ""), "Path", "")) Then
                item9 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item9.Title = ini.ReadString("JumpList", "Item9Name", "")
                item9.Arguments = Chr(34) & ini.ReadString("JumpList", "Item9Name", "") & Chr(34)
                Try
                    item9.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item9Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try

                cf.AddJumpListItems(item9)
            End If
        Catch ex As Exception

        End Try
        Dim item10 As JumpListLink
        Try
            If My.Computer.FileSystem.FileExists(ini7.ReadString(ini.ReadString("JumpList", "Item10Name", ""), "Path", "")) Then
                item10 = New JumpListLink(apppath & "/GesQRun.exe", Me.Text)
                item10.Title = ini.ReadString("JumpList", "Item10Name", "")
                item10.Arguments = Chr(34) & ini.ReadString("JumpList", "Item10Name", "") & Chr(34)
                Try
                    item10.IconReference = New Microsoft.WindowsAPICodePack.Shell.IconReference(getShortcutPath(ini7.ReadString(ini.ReadString("JumpList", "Item10Name", ""), "Path", "")), 0)
                Catch ex As Exception

                End Try

                cf.AddJumpListItems(item10)
            End If
        Catch ex As Exception

        End Try
        ' MYjumplist must already exist. zápisJumplistu creates it just before calling here, and
        ' Refresh sends the new category to the taskbar.
        MYjumplist.AddCustomCategories(cf)
        MYjumplist.Refresh()
    End Sub

    ''' <summary>
    ''' A fresh list replaces the old one, so every rebuild starts empty and slots deleted from
    ''' set.ini disappear. Any failure disables timZápisJumplistu, so the timer makes no further
    ''' attempt.
    ''' </summary>
    Sub zápisJumplistu()
        Try
            MYjumplist = JumpList.CreateJumpList()
            MYjumplist.ClearAllUserTasks()

            WriteJumpList()
        Catch ex As Exception
            Me.timZápisJumplistu.Enabled = False
        End Try

    End Sub


    Private Sub timZápisJumplistu_Tick(sender As System.Object, e As System.EventArgs) Handles timZápisJumplistu.Tick
        ' The timer is switched off before the rebuild, so each time it is enabled the jump list
        ' is written once.
        Me.timZápisJumplistu.Enabled = False
        zápisJumplistu()
    End Sub

    Private Sub KryptonNumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs)
        Me.panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255) '- Krypton má vlastní barvy
        btnSetSave.Visible = True
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Five settings are written together. The check boxes are stored as their Boolean text, which
    ''' the tray handlers later read back. The panel then returns to the neutral colour and the save
    ''' button is hidden until the next change.
    ''' </summary>
    Private Sub btnSetSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSetSave.Click
        ini.Write("General", "Opac", numOpacity.Value)
        ini.Write("General", "OnTop", chbOnTop.Checked)
        ini.Write("General", "OnTask", chbInTask.Checked)
        ini.Write("General", "HideToSysTray", chbHideToSysTray.Checked)
        ini.Write("SearchImage", "def", tbVyhledávač.Text)
        KryptonLabel24.Text = "Stav nastavení: Změny uloženy"
        Me.panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234) '- Krypton má vlastní barvy
        btnSetSave.Visible = False
        Me.Refresh()
    End Sub

    Private Sub chbOnTop_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbOnTop.CheckedChanged
        Me.panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255) '- Krypton má vlastní barvy
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True
        Me.Refresh()
        ' Topmost takes effect at once. Only its storage waits for btnSetSave.
        If chbOnTop.Checked = True Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub

    Private Sub chbInTask_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbInTask.CheckedChanged
        Me.panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255) '- Krypton má vlastní barvy
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True
        Me.Refresh()
        ' The taskbar button changes at once. niNotify restores it later only if the saved OnTask
        ' value is true.
        If chbInTask.Checked = True Then
            Me.ShowInTaskbar = True
        Else
            Me.ShowInTaskbar = False
        End If
    End Sub


    ''' <summary>
    ''' This setting only marks the form as unsaved. Form1_Deactivate reads the saved value, so
    ''' hiding to the tray starts only after btnSetSave.
    ''' </summary>
    Private Sub chbHideToSysTray_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chbHideToSysTray.CheckedChanged
        Me.panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255) '- Krypton má vlastní barvy
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True
        Me.Refresh()
    End Sub

    Private Sub niNotify_Click(sender As System.Object, e As System.EventArgs) Handles niNotify.Click
        niNotify.Visible = False
        Me.Show()
        ' OnTask is read as text, defaulting to "True", and converted to Boolean by If. "False"
        ' leaves ShowInTaskbar as it is, and text that is neither value throws.
        If ini.ReadString("General", "OnTask", "True") Then Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Same restore as a single click: the tray icon is hidden and the form shown in the normal
    ''' window state.
    ''' </summary>
    Private Sub niNotify_DoubleClick(sender As System.Object, e As System.EventArgs) Handles niNotify.DoubleClick
        niNotify.Visible = False
        Me.Show()
        If ini.ReadString("General", "OnTask", "True") Then Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub Form1_Deactivate(sender As System.Object, e As System.EventArgs) Handles Me.Deactivate
        ' The form goes to the tray only when it is minimized and the saved HideToSysTray equals
        ' True. The default "False" keeps the form in the taskbar.
        If Me.WindowState = FormWindowState.Minimized And ini.ReadString("General", "HideToSysTray", "False") = True Then
            niNotify.Visible = True
            Me.Hide()
            Me.ShowInTaskbar = False
        End If
    End Sub

    Private Sub numOpacity_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numOpacity.ValueChanged
        ' A value of 20 changes nothing.
        If numOpacity.Value = 20 Then

        Else
            ' The new value is compared with the saved Opac, which defaults to 100. When they
            ' differ, opacity is set as a percentage: 80 gives 0.8.
            If Not ini.ReadString("General", "Opac", 100) = numOpacity.Value Then
                Me.panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255) '- Krypton má vlastní barvy
                KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
                btnSetSave.Visible = True
                Me.Refresh()
                Me.Opacity = numOpacity.Value / 100
            End If
        End If
    End Sub

    Private Sub KryptonButton3_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton3.Click
        Try
            ' Any failure to open the address is ignored without a message.
            Process.Start("http:\\vendor.example")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub KryptonButton2_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton2.Click
        Try
            ' mailto needs a program registered for that scheme. Without one, Process.Start throws
            ' and the message names the mailto command.
            Process.Start("mailto:support@vendor.example")
        Catch ex As Exception
            MsgBox("Nelze spustit asociovaný program pro příkaz " & Chr(34) & "mailto:" & Chr(34))
        End Try
    End Sub

End Class
