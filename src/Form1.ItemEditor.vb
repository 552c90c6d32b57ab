' Items for a launcher panel are edited and stored in the ini7 INI store. Each item has a section
' named after it, holding Path, Image1, Image2, Description, Label and Message keys. An AllItems
' section lists the item names under keys ai1 to ai999, and sections ItemsSection1 to
' ItemsSection10 place names into slots Item1 to Item10. Typing or picking a name reloads the
' editor fields from that section. Saving checks the files, copies .lnk targets into the program's
' shortcut folder, writes the section and adds the name to AllItems; separate buttons place, clear
' or fully delete items. Several actions are refused unless aktivováno is True.
Imports System.IO
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Security.Permissions


Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraEditors
Imports Gold_EasyStart.workIni
Imports Gold_EasyStart.CountrySpecific
Imports Gold_EasyStart.GENERAL
Imports Gold_EasyStart.sitflag

Imports Gold_EasyStart.ImportedExe
Imports System.Security.Cryptography

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "plochapanel"
    ''' <summary>
    ''' Sets icons on the ten panel buttons. Each button's Text is used as the INI section name, and
    ''' its Path key is resolved to an icon scaled to 28x28.
    ''' </summary>
    Private Sub bgLoadIconItems_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgLoadIconItems.DoWork
        ' Invoke blocks until the same handler has run on the UI thread, and Exit Sub stops the
        ' worker's own pass from touching controls. As a result, all of the icon loading actually
        ' runs on the UI thread.
        If InvokeRequired Then Invoke(New DoWorkEventHandler(AddressOf bgLoadIconItems_DoWork), sender, e) : Exit Sub
        Try
            ' Each button has its own Try, so a missing key, a missing file or an unreadable icon
            ' clears only that button's image while the other buttons still load. btnP2 to btnP10
            ' repeat the same pattern.
            btnP1.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP1.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP1.Values.Image = Nothing
        End Try
        Try
            btnP2.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP2.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP2.Values.Image = Nothing
        End Try
        Try
            btnP3.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP3.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP3.Values.Image = Nothing
        End Try
        Try
            btnP4.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP4.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP4.Values.Image = Nothing
        End Try
        Try
            btnP5.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP5.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP5.Values.Image = Nothing
        End Try
        Try
            btnP6.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP6.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP6.Values.Image = Nothing
        End Try
        Try
            btnP7.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP7.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP7.Values.Image = Nothing
        End Try
        Try
            btnP8.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP8.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP8.Values.Image = Nothing
        End Try
        Try
            btnP9.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP9.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP9.Values.Image = Nothing
        End Try
        Try
            btnP10.Values.Image = iconimage(getShortcutPath(ini7.ReadString(btnP10.Text, "Path", "")), 28, 28)
        Catch ex As Exception
            btnP10.Values.Image = Nothing
        End Try
        End Sub
#End Region

#Region "editorplochy"
    ''' <summary>
    ''' The message field is set before KryptonDropButton1_Click is called with Nothing arguments,
    ''' so the value is already in place when that handler runs.
    ''' </summary>
    Private Sub KryptonButton4_Click_1(sender As System.Object, e As System.EventArgs) Handles KryptonButton4.Click
        message = "potvrzeno"
        KryptonDropButton1_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' The name text is the INI section key. Every change, including each keystroke, reloads all
    ''' six fields, and a name with no section yields empty strings because the default is "".
    ''' </summary>
    Private Sub tbNázev_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbNázev.TextChanged
        tbCíl.Text = ini7.ReadString(tbNázev.Text, "Path", "")
        tbObrázek1.Text = ini7.ReadString(tbNázev.Text, "Image1", "")
        tbObrázek2.Text = ini7.ReadString(tbNázev.Text, "Image2", "")
        tbDlouhýPopis.Text = ini7.ReadString(tbNázev.Text, "Description", "")
        tbPopisek.Text = ini7.ReadString(tbNázev.Text, "Label", "")
        tbZpráva.Text = ini7.ReadString(tbNázev.Text, "Message", "")

        ' The target box is 436 wide when the resolved target exists, or when the gspExist value
        ' checked right after the getShortcutPath call equals "nolnk". Otherwise it is narrowed to
        ' 353.
        If My.Computer.FileSystem.FileExists(getShortcutPath(tbCíl.Text)) Then
            tbCíl.Size = New Size(436, 20)
        Else
            If gspExist = "nolnk" Then  'zkratka na kterou je odkázáno neexistuje. A nejedná se o zástupce
                tbCíl.Size = New Size(436, 20)
            Else
                tbCíl.Size = New Size(353, 20)
            End If
        End If

    End Sub

    Private Sub lbEditorÚprava_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lbEditorÚprava.SelectedIndexChanged
        ' Assigning the selection to tbNázev raises its TextChanged handler, which is how picking
        ' an item from the list loads its fields.
        tbNázev.Text = lbEditorÚprava.SelectedItem
    End Sub

    Private Sub tbCíl_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles tbCíl.DragDrop
        ' "FileNameW" is the Unicode file-drop format and holds an array of paths. Only the first
        ' dropped path is kept.
        Dim files As Array = e.Data.GetData("FileNameW", False)
        tbCíl.Text = files.GetValue(0)
    End Sub



    Private Sub tbCíl_DragOver(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles tbCíl.DragOver
        ' Every drag over the box shows the copy cursor; the DragDrop handler is what reads the
        ' data.
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub tbObrázek1_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles tbObrázek1.DragDrop
        Dim files As Array = e.Data.GetData("FileNameW", False)
        tbObrázek1.Text = files.GetValue(0)
    End Sub

    Private Sub tbObrázek1_DragOver(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles tbObrázek1.DragOver
        e.Effect = DragDropEffects.Copy
    End Sub

    Private Sub tbObrázek2_DragDrop(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles tbObrázek2.DragDrop
        Dim files As Array = e.Data.GetData("FileNameW", False)
        tbObrázek2.Text = files.GetValue(0)
    End Sub

    Private Sub tbObrázek2_DragOver(sender As System.Object, e As System.Windows.Forms.DragEventArgs) Handles tbObrázek2.DragOver
        e.Effect = DragDropEffects.Copy
    End Sub

    ''' <summary>
    ''' Shows the first image in pbTest. Clearing the text on failure raises this handler again, and
    ''' with an empty box any failure is ignored, so the message appears only once.
    ''' </summary>
    Private Sub tbObrázek1_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbObrázek1.TextChanged
        Try
            pbTest.Image = loadImage(tbObrázek1.Text)
        Catch ex As Exception
            If tbObrázek1.Text = "" Then
            Else
                MsgBox("Neplatný obrázek")
                tbObrázek1.Text = ""
                pbTest.Image = Nothing
            End If
        End Try
    End Sub

    Private Sub tbObrázek2_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbObrázek2.TextChanged
        Try
            pbTest.Image = loadImage(tbObrázek2.Text)
        Catch ex As Exception
            If tbObrázek2.Text = "" Then
            Else
                MsgBox("Neplatný obrázek")
                tbObrázek2.Text = ""
                pbTest.Image = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Activation is checked first, then the name, because the thumbnail file name is built from
    ''' the item name as thumbnails\&lt;name&gt;1.jpg under apppath.
    ''' </summary>
    Private Sub KryptonButton5_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton5.Click  'vložení náhledového obrázku 1
        If aktivováno = False Then
            MsgBox("Tato akce vyžaduje aktivaci")
            Exit Sub
        End If
        If tbNázev.Text = "" Then
            MsgBox("Nejprve zadejte název položky nebo vyberze již vytvořenou položku ze seznamu")
            Exit Sub
        End If
        If My.Computer.Clipboard.ContainsImage Then
            'je tu obrázek
            My.Computer.FileSystem.CreateDirectory(apppath & "thumbnails")
            Dim copiedImage As Image = My.Computer.Clipboard.GetImage
            pbTest.Image = copiedImage
            ' The width is always 442 and the height keeps the aspect ratio. For example, a
            ' 1600x900 clipboard image gives a ratio of about 1.778 and a height of 442/1.778 ≈
            ' 248.6, which is converted to 249.
            Dim ratio As Single = CSng(copiedImage.Width / copiedImage.Height)
            pbTest.Image = New Bitmap(copiedImage, 442, 442 / ratio)
            Try
                Try
                    ' Any earlier thumbnail for this item is deleted first. A failed delete, such
                    ' as when no file exists yet, is ignored so that Save can still write the
                    ' file.
                    My.Computer.FileSystem.DeleteFile(apppath & "thumbnails\" & tbNázev.Text & "1" & ".jpg")
                Catch ex As Exception
                End Try
                pbTest.Image.Save(apppath & "thumbnails\" & tbNázev.Text & "1" & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                ' Setting the path raises tbObrázek1_TextChanged, which reloads the preview from
                ' the saved file.
                tbObrázek1.Text = apppath & "thumbnails\" & tbNázev.Text & "1" & ".jpg"
            Catch ex As Exception
                pbTest.Image = Nothing
                MsgBox("Vyskytla se chyba při získávání obrázku ze schránky: " & ex.Message)
            End Try
        Else
            'není tu obrázek
            MsgBox("Schránka neobsahuje obrázek")
        End If
    End Sub

    ''' <summary>
    ''' Same flow as KryptonButton5_Click, but it writes the &lt;name&gt;2.jpg thumbnail and fills
    ''' tbObrázek2.
    ''' </summary>
    Private Sub KryptonButton6_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton6.Click  'vložení náhledového obrázku 2
        If aktivováno = False Then
            MsgBox("Tato akce vyžaduje aktivaci")
            Exit Sub
        End If
        If tbNázev.Text = "" Then
            MsgBox("Nejprve zadejte název položky nebo vyberze již vytvořenou položku ze seznamu")
            Exit Sub
        End If
        If My.Computer.Clipboard.ContainsImage Then
            'je tu obrázek
            My.Computer.FileSystem.CreateDirectory(apppath & "thumbnails")
            Dim copiedImage As Image = My.Computer.Clipboard.GetImage
            pbTest.Image = copiedImage
            Dim ratio As Single = CSng(copiedImage.Width / copiedImage.Height)
            pbTest.Image = New Bitmap(copiedImage, 442, 442 / ratio)
            Try
                Try
                    My.Computer.FileSystem.DeleteFile(apppath & "thumbnails\" & tbNázev.Text & "2" & ".jpg")
                Catch ex As Exception
                End Try
                pbTest.Image.Save(apppath & "thumbnails\" & tbNázev.Text & "2" & ".jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
                tbObrázek2.Text = apppath & "thumbnails\" & tbNázev.Text & "2" & ".jpg"
            Catch ex As Exception
                pbTest.Image = Nothing
                MsgBox("Vyskytla se chyba při získávání obrázku ze schránky: " & ex.Message)
            End Try
        Else
            'není tu obrázek
            MsgBox("Schránka neobsahuje obrázek")
        End If
    End Sub


    ''' <summary>
    ''' The target must be an existing file. Each image path must either exist or be empty;
    ''' otherwise nothing is written.
    ''' </summary>
    Private Sub KryptonButton7_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton7.Click  ' uložení položky
        Dim allInputOK As Boolean = True

        If My.Computer.FileSystem.FileExists(tbCíl.Text) Then
        Else
            allInputOK = False
        End If

        If My.Computer.FileSystem.FileExists(tbObrázek1.Text) Or tbObrázek1.Text = "" Then
        Else
            allInputOK = False
        End If

        If My.Computer.FileSystem.FileExists(tbObrázek2.Text) Or tbObrázek2.Text = "" Then
        Else
            allInputOK = False
        End If

        If allInputOK Then

            Try
                Dim extension As String = tbCíl.Text
                ' Only the last four characters are compared, and the comparison is
                ' case-sensitive. A path shorter than four characters throws, which the empty
                ' Catch turns into skipping the copy.
                extension = extension.Substring(extension.Length - 4, 4)
                If extension = ".lnk" Then
                    My.Computer.FileSystem.CreateDirectory(apppath & "shortcut")
                    ' The copy overwrites any same-named file in the shortcut folder. The box is
                    ' then repointed at the copy, so the INI stores the program's own copy rather
                    ' than the original .lnk.
                    My.Computer.FileSystem.CopyFile(tbCíl.Text, apppath & "shortcut\" & My.Computer.FileSystem.GetName(tbCíl.Text), True)
                    tbCíl.Text = apppath & "shortcut\" & My.Computer.FileSystem.GetName(tbCíl.Text)
                End If
            Catch ex As Exception
            End Try

            ini7.Write(tbNázev.Text, "Path", tbCíl.Text)
            ini7.Write(tbNázev.Text, "Image1", tbObrázek1.Text)
            ini7.Write(tbNázev.Text, "Image2", tbObrázek2.Text)
            ini7.Write(tbNázev.Text, "Description", tbDlouhýPopis.Text)
            ini7.Write(tbNázev.Text, "Label", tbPopisek.Text)
            ini7.Write(tbNázev.Text, "Message", tbZpráva.Text)

            '---zapsání do AllItems
            For I As Integer = 1 To 999
                ' AllItems is scanned from ai1 upwards. If the name is found, the loop stops
                ' without writing; at the first empty key the name is written, and I = 999 ends
                ' the loop at the next step. Example: with ai1 and ai2 filled and ai3 empty, the
                ' name goes into ai3.
                Try
                    If ini7.ReadString("AllItems", "ai" & I, "") = tbNázev.Text Then
                        Exit For
                    End If
                    If ini7.ReadString("AllItems", "ai" & I, "") = "" Then
                        ini7.Write("AllItems", "ai" & I, tbNázev.Text)
                        I = 999
                    End If
                Catch ex As Exception
                    Exit For
                End Try
            Next
            ' The tab-change handler is reused with Nothing arguments to rebuild the item lists,
            ' so that the new name appears before it is highlighted below.
            TabControl_SelectedPageChanged(Nothing, Nothing)
            '--------------------------------

            MsgBox("Položka uložena; nezapomeňte položku umístit na konkrétní pozici")
            ' Recolours the group box and repaints the form.
            KryptonGroup14.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234)
            Refresh()

            'zvýraznění položky
            For i As Integer = 0 To lbManUmístění.Items.Count - 1
                ' The index found in lbManUmístění is also selected in lbEditorÚprava, which
                ' relies on both lists holding the items in the same order.
                If lbManUmístění.Items.Item(i) = tbNázev.Text Then
                    lbManUmístění.SetSelected(i, True)
                    lbEditorÚprava.SetSelected(i, True)
                    Exit For
                End If
            Next
        Else
            MsgBox("Některé ze vstupních údajů nejsou správné")
        End If
    End Sub

    Private Sub tbDlouhýPopis_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles tbDlouhýPopis.KeyDown
        ' Only a warning is shown; the Enter key is still handled normally by the box.
        If e.KeyCode = Keys.Enter Then
            MsgBox("Popis rozdělený klávesou Enter se nezobrazuje celý", MsgBoxStyle.Exclamation)
        End If
    End Sub

    '---automatické zobrazení banertextu z výběru v numericupdown
    Private Sub numSekce_ValueChanged(sender As System.Object, e As System.EventArgs) Handles numSekce.ValueChanged
        ' Lists slots 1 to 10 of ItemsSection<n> for the chosen section number, showing "-" for an
        ' empty slot.
        lblNáhledSekce.Text = "Náhled zvolené sekce"
        For I As Integer = 1 To 10
            Try
                lblNáhledSekce.Text = lblNáhledSekce.Text & vbNewLine & I & ": " & ini7.ReadString("ItemsSection" & numSekce.Value, "Item" & I, "-")
            Catch ex As Exception
                Exit For
            End Try
        Next
    End Sub

    Private Sub KryptonButton8_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton8.Click   ' umístit položku
        ' With no selection, SelectedItem is Nothing, which VB string comparison treats as equal
        ' to "", so this check catches it.
        If lbManUmístění.SelectedItem = "" Then
            MsgBox("Nevybrali jste žádnou položku na umístění")
            Exit Sub
        End If
        Try
            ' Writes the selected name into the chosen slot and replaces any item already there.
            ' The preview is then rebuilt by calling the ValueChanged handler directly.
            ini7.Write("ItemsSection" & numSekce.Value, "Item" & numPoložka.Value, lbManUmístění.SelectedItem)
            numSekce_ValueChanged(Nothing, Nothing)
            MsgBox("Položka umístěna na zvolenou pozici")
        Catch ex As Exception
            MsgBox("Vyskytla se chyba při umísťování položky: " & ex.Message)
        End Try
    End Sub

    Private Sub KryptonButton9_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton9.Click  '  smazání položky z pozice
        If Not aktivováno Then
            MsgBox("Tato akce vyžaduje aktivaci")
            Exit Sub
        End If
        ' Removes only the slot entry; the item's own section and its AllItems entry stay in
        ' place.
        ini7.DeleteKey("ItemsSection" & numSekce.Value, "Item" & numPoložka.Value)

        'obnova náhledu v editoru
        Try
            ' Moving the value up and back raises ValueChanged twice and ends on the original
            ' section, which refreshes the preview. At the maximum the increase throws, so the
            ' Catch steps down and back up instead.
            numSekce.Value += 1
            numSekce.Value -= 1
        Catch ex As Exception
            numSekce.Value -= 1
            numSekce.Value += 1
        End Try
    End Sub

    Private Sub KryptonButton10_Click(sender As System.Object, e As System.EventArgs) Handles KryptonButton10.Click    ' smazat položku ze vstupího disku
        If Not aktivováno Then
            MsgBox("Tato akce vyžaduje aktivaci")
            Exit Sub
        End If
        If lbSekceSmazat.SelectedItem = "" Then
            MsgBox("Nejprve vyberte položku ze seznamu")
            Exit Sub
        End If
        ' Deletion happens only after the Yes answer.
        If MsgBox("Opravdu chcete odstranit veškeré údaje o zvolené položce z tohoto programu?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            'smazání ze seznamu AllItems
            Dim smazat As Integer
            ' Finds the item's AllItems index. If the name is not found, smazat stays 0, so the
            ' key deleted below is "ai0".
            For I As Integer = 1 To 999
                Try
                    If ini7.ReadString("AllItems", "ai" & I, "") = lbSekceSmazat.SelectedItem Then
                        smazat = I
                        Exit For
                    End If
                Catch ex As Exception
                    Exit For
                End Try
            Next
            ' Removes the item's whole section, which holds its path, images and texts.
            ini7.DeleteSection(lbSekceSmazat.SelectedItem)
            ini7.DeleteKey("AllItems", "ai" & smazat)

            '-smazání z položek sekcí
            For i As Integer = 1 To 10
                ' All 10 sections and 10 slots are checked, so the item is removed from every
                ' placement. Exit For on an error leaves only the current section's inner loop.
                For ii As Integer = 1 To 10
                    Try
                        If ini7.ReadString("ItemsSection" & i, "Item" & ii, "") = lbSekceSmazat.SelectedItem Then ini7.DeleteKey("ItemsSection" & i, "Item" & ii)
                    Catch ex As Exception
                        Exit For
                    End Try
                Next
            Next
            ' Rebuilds the item lists so the deleted name disappears from them.
            TabControl_SelectedPageChanged(Nothing, Nothing)
            '----
            MsgBox("Položka smazána")
        End If
    End Sub
#End Region

#Region "podpora"
    Private Sub KryptonListBox2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles KryptonListBox2.SelectedIndexChanged
        Try
            ' Loads logoSec/gesLogo<selected item>.png from apppath. Any failure is ignored and
            ' the button keeps its previous image.
            KryptonCheckButton1.Values.Image = Image.FromFile(apppath & "/logoSec/gesLogo" & KryptonListBox2.SelectedItem & ".png")
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
