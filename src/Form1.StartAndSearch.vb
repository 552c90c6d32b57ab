' Handles the launcher's per-item actions: section button images, jump list slots, starting the
' selected item and a web search of its name, all kept in key/value stores read and written
' through `ini` and `ini7`. `zvolenápoložka` is shared by the start paths. It names the `ini7`
' section that holds the selected item's Path, Message and Score. Starting an item runs in this
' order: check that the path exists, then the Message gate driven by `message`, then score
' counting, then the LastStart history shift, and finally `Process.Start`. Jump list editing and
' search first check `aktivováno`.
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Data.OleDb
Imports DevExpress.Data
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Button btnSN gets logoSec/gesLogo&lt;n&gt;.png, where n is the integer stored under key siN
    ''' in SectionImages and defaults to 0. For example, si3=5 loads gesLogo5.png onto btnS3. Each
    ''' load has its own Try, so a missing file or bad value leaves only that button unchanged while
    ''' the rest still load.
    ''' </summary>
    Public Sub LoadImagesForSections()
        Try : btnS1.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si1", 0) & ".png") : Catch ex As Exception : End Try
        Try : btnS2.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si2", 0) & ".png") : Catch ex As Exception : End Try
        Try : btnS3.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si3", 0) & ".png") : Catch ex As Exception : End Try
        Try : btnS4.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si4", 0) & ".png") : Catch ex As Exception : End Try
        Try : btnS5.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si5", 0) & ".png") : Catch ex As Exception : End Try
        Try : btnS6.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si6", 0) & ".png") : Catch ex As Exception : End Try
        Try : btnS7.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si7", 0) & ".png") : Catch ex As Exception : End Try
        Try : btnS8.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si8", 0) & ".png") : Catch ex As Exception : End Try
        Try : btnS9.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si9", 0) & ".png") : Catch ex As Exception : End Try
        Try : btnS10.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & ini7.ReadInteger("SectionImages", "si10", 0) & ".png") : Catch ex As Exception : End Try
    End Sub
    Private Sub KryptonButton11_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton11.Click
        ' The chosen section entry becomes the key suffix ("si" plus the entry) and the chosen
        ' picture entry becomes the stored value, which is the form LoadImagesForSections and
        ' KryptonListBox3_SelectedIndexChanged read back.
        If KryptonListBox3.SelectedItem <> "" And KryptonListBox2.SelectedItem <> "" Then
            ini7.Write("SectionImages", "si" & KryptonListBox3.SelectedItem, KryptonListBox2.SelectedItem)
            MsgBox("Obrázek přiřazen k sekci")
        Else
            MsgBox("Nevybrali jste sekci nebo obrázek")
        End If
    End Sub
    Private Sub KryptonButton12_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton12.Click
        ' Unactivated use stops here with a message before any store is touched.
        If aktivováno = False Then MsgBox("Tato akce vyžaduje aktivaci") : Exit Sub
        Try
            ' numUmístění.Value picks the slot, so a value of 3 writes Item3Name. The preview is
            ' then rebuilt for slots 1 to 10, showing "-" for empty ones, before zápisJumplistu
            ' runs.
            ini.Write("JumpList", "Item" & numUmístění.Value & "Name", lbJumplistItems.SelectedItem)
            lblJumpNáhled.Text = "Náhled položek Jumplistu:"
            For i = 1 To 10
                Try
                    lblJumpNáhled.Text = lblJumpNáhled.Text & vbNewLine & i & ": " & ini.ReadString("JumpList", "Item" & i & "Name", "-")
                Catch ex As Exception : Exit For : End Try
            Next
            zápisJumplistu()
        Catch ex As Exception
            MsgBox("Vyskytla se chyba při zapisování JumpListu")
        End Try
    End Sub
    Private Sub KryptonButton13_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton13.Click
        ' Removes the slot's key before zápisJumplistu runs, so the removed item is gone from what
        ' zápisJumplistu reads.
        ini.DeleteKey("JumpList", "Item" & numUmístění.Value & "Name")
        zápisJumplistu()
        lblJumpNáhled.Text = "Náhled položek JumListu:"
        For i = 1 To 10
            Try
                lblJumpNáhled.Text = lblJumpNáhled.Text & vbNewLine & i & ": " & ini.ReadString("JumpList", "Item" & i & "Name", "-")
            Catch ex As Exception : Exit For : End Try
        Next
        ' Same unsaved-settings marking as tbVyhledávač_TextChanged: a pink panel, a status label
        ' and a visible save button.
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True
        Me.Refresh()
    End Sub
    Private Sub KryptonButton14_Click(sender As System.Object, e As System.EventArgs)
        zápisJumplistu()
    End Sub
    Private Sub KryptonListBox3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles KryptonListBox3.SelectedIndexChanged
        Try
            ' Previews the picture stored for the selected section. Any failure, such as no entry
            ' or a missing file, clears the preview instead of raising.
            KryptonCheckButton2.Values.Image = Image.FromFile(apppath & "logoSec/gesLogo" & ini7.ReadString("SectionImages", "si" & KryptonListBox3.SelectedItem, "") & ".png")
        Catch ex As Exception
            KryptonCheckButton2.Values.Image = Nothing
        End Try
    End Sub

    Private Sub KryptonDropButton1_Click(sender As System.Object, e As System.EventArgs) Handles KryptonDropButton1.Click
        Dim soubor As Boolean = False

        ' When Path is absent, the "error" default yields the suffix "rror". That is not ".lnk",
        ' so the file check runs on an empty path and fails. A Path shorter than four characters
        ' makes Substring throw, which closes the form.
        Dim extension As String = ini7.ReadString(zvolenápoložka, "Path", "error")
        Try
            extension = extension.Substring(extension.Length - 4, 4)
        Catch ex As Exception
            MsgBox("Interní chyba. Program bude ukončen")
            Me.Close()
            Exit Sub
        End Try
        ' For .lnk items, the shortcut's resolved target must exist. For all other items, the
        ' stored path itself must exist.
        If extension = ".lnk" Then
            If My.Computer.FileSystem.FileExists(getShortcutPath(ini7.ReadString(zvolenápoložka, "Path", ""))) Then
                soubor = True
            Else
                MsgBox("Položku nelze spustit: Cíl ze zástupce nenalezen", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            If My.Computer.FileSystem.FileExists(ini7.ReadString(zvolenápoložka, "Path", "")) Then
                soubor = True
            Else
                soubor = False
            End If
        End If
        If soubor = True Then
            ' An item with a Message first shows that text in panZpráva and starts nothing while
            ' `message` is "nezobrazeno". The launch happens only when `message` is "potvrzeno" or
            ' the item has no Message.
            If "" <> ini7.ReadString(zvolenápoložka, "Message", "") And message = "nezobrazeno" Then
                rtboxMess.Text = ini7.ReadString(zvolenápoložka, "Message", "")
                panZpráva.Visible = True
            ElseIf message = "potvrzeno" Or ini7.ReadString(zvolenápoložka, "Message", "") = "" Then
                ' The item's Score and the Global Score are each raised by one before createTop10,
                ' so the rebuilt list already counts this start.
                Dim skore As Integer = ini7.ReadInteger(zvolenápoložka, "Score", 0)
                ini7.Write(zvolenápoložka, "Score", skore + 1)
                skore = ini7.ReadInteger("Global", "Score", 0)
                ini7.Write("Global", "Score", skore + 1)
                createTop10()

                ' The history is shifted from the oldest end (ls8 into ls9, down to ls0 into ls1),
                ' so each value is copied before it is overwritten. Copying from ls0 upward would
                ' fill every slot with ls0. The old ls9 is dropped and ls0 receives the current
                ' section name.
                ini7.Write("LastStart", "ls9", ini7.ReadString("LastStart", "ls8", ""))
                ini7.Write("LastStart", "ls8", ini7.ReadString("LastStart", "ls7", ""))
                ini7.Write("LastStart", "ls7", ini7.ReadString("LastStart", "ls6", ""))
                ini7.Write("LastStart", "ls6", ini7.ReadString("LastStart", "ls5", ""))
                ini7.Write("LastStart", "ls5", ini7.ReadString("LastStart", "ls4", ""))
                ini7.Write("LastStart", "ls4", ini7.ReadString("LastStart", "ls3", ""))
                ini7.Write("LastStart", "ls3", ini7.ReadString("LastStart", "ls2", ""))
                ini7.Write("LastStart", "ls2", ini7.ReadString("LastStart", "ls1", ""))
                ini7.Write("LastStart", "ls1", ini7.ReadString("LastStart", "ls0", ""))
                ini7.Write("LastStart", "ls0", zvolenápoložka)

                Try
                    ' Scores and history are already written at this point, so they stay recorded
                    ' even if the start throws. Only a successful start closes the form.
                    Process.Start(ini7.ReadString(zvolenápoložka, "Path", ""))
                    Me.Close()
                Catch ex As Exception
                    MsgBox("Vyskytla se chyba př spouštění cíle zvolené položky: " & ex.Message)
                End Try
            End If
        Else
            ' An unselected state is recognised by lblNázev still holding its default title. Any
            ' other title means the selected item's file is missing.
            If lblNázev.Text = "Gold! EasyStart 8" Then
                MsgBox("Nejprve vyberte položku, kterou chcete spustit", vbInformation)
            Else
                MsgBox("Položku nelze spustit: Cílový soubor nenalezen", MsgBoxStyle.Critical)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same gate, scoring and history sequence as KryptonDropButton1_Click, with two
    ''' differences. There is no .lnk branch or suffix step, so only the stored path itself is
    ''' checked. After starting, the form is minimised rather than closed.
    ''' </summary>
    Private Sub comStartPoložky_Execute(sender As System.Object, e As System.EventArgs) Handles comStartPoložky.Execute
        If My.Computer.FileSystem.FileExists(ini7.ReadString(zvolenápoložka, "Path", "")) Then
            If "" <> ini7.ReadString(zvolenápoložka, "Message", "") And message = "nezobrazeno" Then
                rtboxMess.Text = ini7.ReadString(zvolenápoložka, "Message", "")
                panZpráva.Visible = True
            ElseIf message = "potvrzeno" Or ini7.ReadString(zvolenápoložka, "Message", "") = "" Then
                Dim skore As Integer = ini7.ReadInteger(zvolenápoložka, "Score", 0)
                ini7.Write(zvolenápoložka, "Score", skore + 1)
                skore = ini7.ReadInteger("Global", "Score", 0)
                ini7.Write("Global", "Score", skore + 1)
                createTop10()

                ini7.Write("LastStart", "ls9", ini7.ReadString("LastStart", "ls8", ""))
                ini7.Write("LastStart", "ls8", ini7.ReadString("LastStart", "ls7", ""))
                ini7.Write("LastStart", "ls7", ini7.ReadString("LastStart", "ls6", ""))
                ini7.Write("LastStart", "ls6", ini7.ReadString("LastStart", "ls5", ""))
                ini7.Write("LastStart", "ls5", ini7.ReadString("LastStart", "ls4", ""))
                ini7.Write("LastStart", "ls4", ini7.ReadString("LastStart", "ls3", ""))
                ini7.Write("LastStart", "ls3", ini7.ReadString("LastStart", "ls2", ""))
                ini7.Write("LastStart", "ls2", ini7.ReadString("LastStart", "ls1", ""))
                ini7.Write("LastStart", "ls1", ini7.ReadString("LastStart", "ls0", ""))
                ini7.Write("LastStart", "ls0", zvolenápoložka)

                Try
                    Process.Start(ini7.ReadString(zvolenápoložka, "Path", ""))
                    ' Keeps the form running after a start, unlike the drop button.
                    Me.WindowState = FormWindowState.Minimized
                Catch ex As Exception
                    MsgBox("Vyskytla se chyba př spouštění cíle zvolené položky: " & ex.Message)
                End Try
            End If
        Else
            If lblNázev.Text = "Gold! EasyStart 8" Then
                MsgBox("Nejprve vyberte položku, kterou chcete spustit", vbInformation)
            Else
                MsgBox("Položku nelze spustit: Cílový soubor nenalezen", MsgBoxStyle.Critical)
            End If
        End If
    End Sub

    Private Sub KryptonButton14_Click_1(sender As System.Object, e As System.EventArgs) Handles KryptonButton14.Click
        If aktivováno = False Then MsgBox("Tato akce vyžaduje aktivaci") : Exit Sub
        ' The search template comes from key def in SearchImage. An empty template sends the user
        ' to TabSettings.
        webAdressa.Text = ini.ReadString("SearchImage", "def", "")
        If webAdressa.Text = "" Then MsgBox("Nejprve je nutné provést nastavení vyhledávače v nastavení programu") : TabControl.SelectedTabPage = TabSettings : Exit Sub
        Try
            ' Enlarges the browser group to 793×536 at y=45. KryptonButton15 restores it to
            ' 784×284 at y=297.
            KryptonGroup17.Location = New Point(8, 45)
            KryptonGroup17.Size = New Size(793, 536)
            KryptonButton15.Enabled = True
            ' *GES* is replaced by the escaped search text, so "a b" becomes "a%20b". A template
            ' that does not form a valid URI lands in the Catch.
            WebBrowser1.Url = New Uri(webAdressa.Text.Replace("*GES*", Uri.EscapeDataString(tbSearchitem.Text)))
        Catch ex As Exception
            MsgBox("Chybná adresa")
        End Try
    End Sub
    Private Sub KryptonButton15_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton15.Click
        KryptonGroup17.Location = New Point(8, 297)
        KryptonGroup17.Size = New Size(793, 284)
        KryptonButton15.Enabled = False
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As System.Object, e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

    End Sub
    Private Sub KryptonButton16_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton16.Click
        ' Calls the search handler directly with Nothing arguments, which it never reads, so its
        ' activation and template checks still apply to this shortcut.
        tbSearchitem.Text = tbNázev.Text
        TabControl.SelectedTabPage = TabBrowser
        KryptonButton14_Click_1(Nothing, Nothing)
    End Sub

    Private Sub tbVyhledávač_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbVyhledávač.TextChanged
        ' Any edit to the search engine text marks the settings as unsaved.
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
        KryptonLabel24.Text = "Stav nastavení: Neuložené změny"
        btnSetSave.Visible = True
        Me.Refresh()
    End Sub

    Private Sub KryptonButton17_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton17.Click
        ' Lists the steps for adding an item image from the clipboard.
        MsgBox("-> Vyberte položku " & vbNewLine & _
                "-> Najděte obrázek na internetu " & vbNewLine & _
                "-> Pravé tlačítko myši a ""Kopírovat"" na vybraném obrázku " & vbNewLine & _
                "-> Zpět v editoru položek ""Získat obrázek ze schránky"" " & vbNewLine & _
                "-> ""Uložit"" a obrázek je přidán")
    End Sub

    Private Sub KryptonCommand1_Execute(sender As System.Object, e As System.EventArgs) Handles KryptonCommand1.Execute
        ' Editing needs a selected item, detected the same way as in the start handlers: by the
        ' title no longer being the default.
        If lblNázev.Text <> "Gold! EasyStart 8" Then
            TabControl.SelectedTabPage = TabManager
            tbNázev.Text = lblNázev.Text
        Else
            MsgBox("Nejprve vyberte položku, kterou chcete editovat")
        End If
    End Sub

    Private Sub tbCíl_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbCíl.TextChanged
        ' The box narrows to 353 only when getShortcutPath does not yield an existing file and
        ' gspExist is not "nolnk". In all other cases it stays 436 wide.
        If My.Computer.FileSystem.FileExists(getShortcutPath(tbCíl.Text)) = False Then
            If gspExist = "nolnk" Then
                tbCíl.Size = New Size(436, 20)
            Else
                tbCíl.Size = New Size(353, 20)
            End If
        Else
            tbCíl.Size = New Size(436, 20)
        End If
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked(sender As System.Object, e As System.EventArgs) Handles KryptonLinkLabel1.LinkClicked
        ' Explains that the shortcut in the launch-target field probably points nowhere.
        MsgBox("Cíl ze zástupce umístěný v poli ""Cíl spuštění"" pravděpodobně neexistuje")
    End Sub
End Class
