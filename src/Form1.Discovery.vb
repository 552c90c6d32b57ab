' Drives the form's browsing. Section buttons choose which list of ten item names is read from the
' ini7 settings store into the item buttons. Item buttons then load the chosen item's label,
' description, score and picture. The shared fields zvolenásekce and zvolenápoložka hold the
' current section and item, and lblNázev.Text carries the item name into the picture worker.
' imgpath selects which picture that worker shows and is rewritten when it falls back. createTop10
' ranks all items by score into TopScore ts0 to ts9, which loadtop and the score bar maximum read
' back.
Imports Gold_EasyStart.nastaveniform
Imports Gold_EasyStart.raldaTroInfoForm
Imports Gold_EasyStart.InputBox
Imports Gold_EasyStart.vypispoloz
Imports System.IO
Imports Gold_EasyStart.spravceTagu
Imports Gold_EasyStart.workIni
Imports System.Drawing.Drawing2D
Imports Gold_EasyStart.About
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports win = System.Windows.Forms
Imports adv = ComponentFactory.Krypton.Toolkit
Imports ds = System.Drawing
Imports ComponentFactory.Krypton.Toolkit
Imports Gold_EasyStart.spravUrl
Partial Public Class Form1
    Inherits KryptonForm

    ''' <summary>
    ''' Refills the ten item buttons from the current section, resets the picture to the banner and
    ''' shows the global score.
    ''' </summary>
    Public Sub LoadItems()
        lblNázev.Text = "Gold! EasyStart 8"
        lblLabel.Text = "Spouštějte jednoduše :-)"
        Dim skore As String
        ' Picks one of nine tips from the current millisecond in steps of about a hundred. For
        ' example, millisecond 250 shows the third tip. From 899 up no branch matches, so the
        ' earlier description text stays.
        If Now.Millisecond < 99 Then
            txDescription.Text = "Chcete spouštět hry ještě rychleji?" & vbCrLf & "V nastavení programu připojte nejhranější hry do JumpListu. Budete tak k nim mít ještě rychlejší přístup (platí pro systém Windows 7)"
        ElseIf Now.Millisecond < 199 Then
            txDescription.Text = "Potřebujete při spouštění hry něco připomenout?" & vbCrLf & "V manažeru položek vložte do pole ""Zpráva"" text, který budete nuceni potvrdit před každým spuštěním zvolené hry."
        ElseIf Now.Millisecond < 299 Then
            txDescription.Text = "Víte co je sekundární start?" & vbCrLf & "Po kliknutí na šipku na tlačítku start se zobrazí sekundární start. Ten spustí hru a minimalizuje EasyStart. Neukončuje ho."
        ElseIf Now.Millisecond < 399 Then
            txDescription.Text = "Více obrázků" & vbCrLf & "Ke každé položce můžete mít přidány až 2 obrázky"
        ElseIf Now.Millisecond < 499 Then
            txDescription.Text = "Rychlé získávání snímků ze schránky" & vbCrLf & "Jednoduše můžete vkládat ScreenShot ze hry přímo do EasyStartu"
        ElseIf Now.Millisecond < 599 Then
            txDescription.Text = "Obrázky sekcí" & vbCrLf & "Jako obrázky sekcí si můžete v nastavení zvolit jakoukoli z připravených kreseb."
        ElseIf Now.Millisecond < 699 Then
            txDescription.Text = "Máte uzamknuté funkce?" & vbCrLf & "Proveďte zdarma online aktivaci a veškerá omezení Vás opustí"
        ElseIf Now.Millisecond < 799 Then
            txDescription.Text = "Znáte všechny raldaTro! programy?" & vbCrLf & "Mrkněte na programy.example, tam naleznete další zajímavé ""Zlaté programy"" :)"
        ElseIf Now.Millisecond < 899 Then
            txDescription.Text = "Nejjednodušší přidávání obrázků" & vbCrLf & "Nyní můžete hledat obrázky k hrám rychle a snadno na internetu přímo v EasyStartu"
        End If
        ' Resets the message state and hides its panel, as LoadDetails also does for a newly
        ' chosen item.
        message = "nezobrazeno"
        panZpráva.Visible = False
        btnP0.Checked = True
        ' Old icons are cleared first, so a button never shows the icon of a name it no longer
        ' holds.
        btnP1.Values.Image = Nothing
        btnP2.Values.Image = Nothing
        btnP3.Values.Image = Nothing
        btnP4.Values.Image = Nothing
        btnP5.Values.Image = Nothing
        btnP6.Values.Image = Nothing
        btnP7.Values.Image = Nothing
        btnP8.Values.Image = Nothing
        btnP9.Values.Image = Nothing
        btnP10.Values.Image = Nothing
        ' Each section's names live under ItemsSection followed by the section number, with keys
        ' Item1 to Item10. A missing key leaves the button empty.
        btnP1.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item1", "")
        btnP2.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item2", "")
        btnP3.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item3", "")
        btnP4.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item4", "")
        btnP5.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item5", "")
        btnP6.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item6", "")
        btnP7.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item7", "")
        btnP8.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item8", "")
        btnP9.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item9", "")
        btnP10.Text = ini7.ReadString("ItemsSection" & zvolenásekce, "Item10", "")
        ' A BackgroundWorker cannot be started while it is busy. In that case the handler runs
        ' directly on this thread instead.
        If bgLoadIconItems.IsBusy Then bgLoadIconItems_DoWork(Nothing, Nothing) Else bgLoadIconItems.RunWorkerAsync()
        pbImage.Image = My.Resources.GES_logobanner
        skore = ini7.ReadString("Global", "Score", "0")
        ' The stored global score sets the bar's maximum. A non-numeric stored value makes CInt
        ' throw out of this method.
        pbScore.Properties.Maximum = CInt(skore)
        pbScore.Text = skore
    End Sub

    ''' <summary>
    ''' Extracts the icon Windows associates with the file, turns it into a bitmap and scales that
    ''' to width by height. Both intermediates are disposed, so only the returned bitmap remains,
    ''' owned by the caller. An empty or unusable path throws, which the picture loader and loadtop
    ''' catch.
    ''' </summary>
    Public Function iconimage(ByVal path As String, ByVal width As Integer, ByVal height As Integer) As Image
        Dim ikona As System.Drawing.Icon = System.Drawing.Icon.ExtractAssociatedIcon(path)
        Dim obrázek As Image = ikona.ToBitmap()
        ikona.Dispose()
        Dim zmenšený As Image = New Bitmap(obrázek, width, height)
        obrázek.Dispose()
        Return zmenšený
    End Function

    ''' <summary>
    ''' Loads a picture from a copy of the file in memory, so the file is not held open.
    ''' </summary>
    Public Function loadImage(ByVal path As String) As Image
        ' The stream is left undisposed because GDI+ needs the source stream open for as long as
        ' the image lives.
        Return Image.FromStream(New MemoryStream(File.ReadAllBytes(path)))
    End Function

    ''' <summary>
    ''' Resolves a shortcut file to its target through the late-bound WScript.Shell COM object.
    ''' gspExist is cleared on each call and set to nolnk when the shell cannot open the path. In
    ''' that case the result is Nothing.
    ''' </summary>
    Public Function getShortcutPath(ByVal path As String) As String
        Dim cesta As String = Nothing
        Dim shell As Object = CreateObject("WScript.Shell")
        gspExist = ""
        Dim zástupce As Object
        Try
            zástupce = shell.CreateShortcut(path)
            cesta = zástupce.TargetPath
        Catch ex As Exception
            gspExist = "nolnk"
        End Try
        Return cesta
    End Function

    ''' <summary>
    ''' Shows the chosen item. An empty name shows the program banner and the global score.
    ''' Otherwise the label, description and score come from the item's own section, and the picture
    ''' worker is started.
    ''' </summary>
    Public Sub LoadDetails()
        If zvolenápoložka = "" Then
            lblNázev.Text = "Gold! EasyStart 8"
            lblLabel.Text = "Spouštějte jednoduše :-)"
            txDescription.Text = "Zvolená umístění je prázdné." & vbCrLf & "V editoru položek můžete na toto místo napojit libovolnou položku."
            pbImage.Image = My.Resources.GES_logobanner
            Dim skore As String = ini7.ReadString("Global", "Score", "0")
            pbScore.Properties.Maximum = CInt(skore)
            pbScore.Text = skore
        Else
            message = "nezobrazeno"
            panZpráva.Visible = False
            lblLabel.Text = ini7.ReadString(zvolenápoložka, "Label", "-")
            txDescription.Text = ini7.ReadString(zvolenápoložka, "Description", "-")
            ' The bar maximum is the score of the item stored as TopScore ts0, the best entry
            ' written by createTop10, with 1 as the default. The top item therefore fills the full
            ' scale.
            Dim maxSkore As Integer = ini7.ReadInteger(ini7.ReadString("TopScore", "ts0"), "Score", 1)
            Dim skorePoložky As Integer = ini7.ReadInteger(zvolenápoložka, "Score", 0)
            pbScore.Properties.Maximum = maxSkore
            Try
                pbScore.Text = CStr(skorePoložky)
            Catch ex As Exception
                ' If showing the score fails, the bar shows 0 and the item's stored score is reset
                ' to 0.
                pbScore.Text = "0"
                ini7.Write(zvolenápoložka, "Score", 0)
            End Try
            ' Must be set before the worker starts, because the worker reads the item section from
            ' lblNázev.Text.
            lblNázev.Text = zvolenápoložka
            If bwLoadPicture.IsBusy Then bwLoadPicture_DoWork(Nothing, Nothing) Else bwLoadPicture.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs the picture load on the UI thread. When raised on the worker thread, it re-invokes
    ''' itself through Invoke and exits, so every control access below happens on the form's thread.
    ''' For Image1 or Image2, a missing or unreadable file falls back to the other image, then to
    ''' the target's icon, and finally to the banner. The default path "-" fails to load and so
    ''' triggers the fallback. Any other imgpath value changes nothing.
    ''' </summary>
    Private Sub bwLoadPicture_DoWork(sender As Object, e As DoWorkEventArgs) Handles bwLoadPicture.DoWork
        If InvokeRequired Then Invoke(New DoWorkEventHandler(AddressOf bwLoadPicture_DoWork), sender, e) : Exit Sub
        ' Icon mode shows the shortcut target's icon at 64 by 64, centred rather than zoomed, and
        ' leaves the toggle buttons unchanged.
        If imgpath = "ImageIco" Then
            Try
                Dim cíl As String = getShortcutPath(ini7.ReadString(lblNázev.Text, "Path", ""))
                pbImage.Image = Me.iconimage(cíl, 64, 64)
                pbImage.SizeMode = PictureBoxSizeMode.CenterImage
            Catch ex As Exception
                pbImage.Image = My.Resources.GES_logobanner
            End Try
            Exit Sub
        End If

        If imgpath = "Image1" Then
            Try
                Dim obrázek As System.Drawing.Image = loadImage(ini7.ReadString(lblNázev.Text, imgpath, "-"))
                pbImage.SizeMode = PictureBoxSizeMode.Zoom
                pbImage.Image = obrázek
                ' Checks the toggle that matches the picture actually shown.
                KryptonCheckButton21.Checked = True
                Exit Sub
            Catch ex As Exception
            End Try
            ' imgpath is rewritten to the fallback, so later loads for this item start from
            ' Image2.
            imgpath = "Image2"
            Try
                Dim obrázek As System.Drawing.Image = loadImage(ini7.ReadString(lblNázev.Text, imgpath, "-"))
                pbImage.SizeMode = PictureBoxSizeMode.Zoom
                KryptonCheckButton22.Checked = True
                pbImage.Image = obrázek
                Exit Sub
            Catch ex As Exception
            End Try
            ' With neither picture available, this shows the icon and checks the icon toggle.
            Try
                Dim cíl As String = getShortcutPath(ini7.ReadString(lblNázev.Text, "Path", ""))
                pbImage.Image = Me.iconimage(cíl, 64, 64)
                pbImage.SizeMode = PictureBoxSizeMode.CenterImage
                KryptonCheckButton23.Checked = True
            Catch ex As Exception
                pbImage.Image = My.Resources.GES_logobanner
            End Try
            Exit Sub
        End If
        If imgpath = "Image2" Then
            Try
                Dim obrázek As System.Drawing.Image = loadImage(ini7.ReadString(lblNázev.Text, imgpath, "-"))
                pbImage.SizeMode = PictureBoxSizeMode.Zoom
                pbImage.Image = obrázek
                KryptonCheckButton22.Checked = True
                Exit Sub
            Catch ex As Exception
            End Try
            ' Mirrors the Image1 branch with the two pictures swapped; imgpath becomes Image1 for
            ' later loads.
            imgpath = "Image1"
            Try
                Dim obrázek As System.Drawing.Image = loadImage(ini7.ReadString(lblNázev.Text, imgpath, "-"))
                pbImage.SizeMode = PictureBoxSizeMode.Zoom
                pbImage.Image = obrázek
                KryptonCheckButton21.Checked = True
                Exit Sub
            Catch ex As Exception
            End Try
            Try
                Dim cíl As String = getShortcutPath(ini7.ReadString(lblNázev.Text, "Path", ""))
                pbImage.Image = Me.iconimage(cíl, 64, 64)
                pbImage.SizeMode = PictureBoxSizeMode.CenterImage
                KryptonCheckButton23.Checked = True
            Catch ex As Exception
                pbImage.Image = My.Resources.GES_logobanner
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Restarts the picture worker for a different image. While the worker is still busy with the
    ''' previous load, the picture is loaded at once instead.
    ''' </summary>
    Private Sub KryptonCheckButton21_Click(sender As Object, e As System.EventArgs) Handles KryptonCheckButton21.Click
        imgpath = "Image1"
        pbImage.SizeMode = PictureBoxSizeMode.Zoom
        If bwLoadPicture.IsBusy Then bwLoadPicture_DoWork(Nothing, Nothing) Else bwLoadPicture.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Same as the Image1 handler, but for the second picture.
    ''' </summary>
    Private Sub KryptonCheckButton22_Click(sender As Object, e As System.EventArgs) Handles KryptonCheckButton22.Click
        imgpath = "Image2"
        pbImage.SizeMode = PictureBoxSizeMode.Zoom
        If bwLoadPicture.IsBusy Then bwLoadPicture_DoWork(Nothing, Nothing) Else bwLoadPicture.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Icon mode is centred, not zoomed, matching how the worker shows icons.
    ''' </summary>
    Private Sub KryptonCheckButton23_Click(sender As Object, e As System.EventArgs) Handles KryptonCheckButton23.Click
        imgpath = "ImageIco"
        pbImage.SizeMode = PictureBoxSizeMode.CenterImage
        If bwLoadPicture.IsBusy Then bwLoadPicture_DoWork(Nothing, Nothing) Else bwLoadPicture.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' The button's text is the item name and also the ini7 section for its details. An empty
    ''' button leads to the empty-slot message in LoadDetails.
    ''' </summary>
    Private Sub btnP1_Click(sender As System.Object, e As System.EventArgs) Handles btnP1.Click
        zvolenápoložka = btnP1.Text
        LoadDetails()
    End Sub

    Private Sub btnP2_Click(sender As System.Object, e As System.EventArgs) Handles btnP2.Click
        zvolenápoložka = btnP2.Text
        LoadDetails()
    End Sub

    Private Sub btnP3_Click(sender As System.Object, e As System.EventArgs) Handles btnP3.Click
        zvolenápoložka = btnP3.Text
        LoadDetails()
    End Sub

    Private Sub btnP4_Click(sender As System.Object, e As System.EventArgs) Handles btnP4.Click
        zvolenápoložka = btnP4.Text
        LoadDetails()
    End Sub

    Private Sub btnP5_Click(sender As System.Object, e As System.EventArgs) Handles btnP5.Click
        zvolenápoložka = btnP5.Text
        LoadDetails()
    End Sub

    Private Sub btnP6_Click(sender As System.Object, e As System.EventArgs) Handles btnP6.Click
        zvolenápoložka = btnP6.Text
        LoadDetails()
    End Sub

    Private Sub btnP7_Click(sender As System.Object, e As System.EventArgs) Handles btnP7.Click
        zvolenápoložka = btnP7.Text
        LoadDetails()
    End Sub

    Private Sub btnP8_Click(sender As System.Object, e As System.EventArgs) Handles btnP8.Click
        zvolenápoložka = btnP8.Text
        LoadDetails()
    End Sub

    Private Sub btnP9_Click(sender As System.Object, e As System.EventArgs) Handles btnP9.Click
        zvolenápoložka = btnP9.Text
        LoadDetails()
    End Sub

    Private Sub btnP10_Click(sender As System.Object, e As System.EventArgs) Handles btnP10.Click
        zvolenápoložka = btnP10.Text
        LoadDetails()
    End Sub
    ''' <summary>
    ''' Odd sections open freely, while sections 2, 4, 6, 8 and 10 first check aktivováno. The
    ''' section number is kept as text because it is appended to ItemsSection.
    ''' </summary>
    Private Sub btnS1_Click(sender As Object, e As System.EventArgs) Handles btnS1.Click
        zvolenásekce = "1"
        LoadItems()
    End Sub

    Private Sub btnS2_Click(sender As Object, e As System.EventArgs) Handles btnS2.Click
        ' When not activated, the current section and buttons stay as they were.
        If aktivováno = False Then
            MsgBox("Tato akce vyžaduje aktivaci")
            Exit Sub
        End If
        zvolenásekce = "2"
        LoadItems()
    End Sub

    Private Sub btnS3_Click(sender As Object, e As System.EventArgs) Handles btnS3.Click
        zvolenásekce = "3"
        LoadItems()
    End Sub

    Private Sub btnS4_Click(sender As Object, e As System.EventArgs) Handles btnS4.Click
        If aktivováno = False Then
            MsgBox("Tato akce vyžaduje aktivaci")
            Exit Sub
        End If
        zvolenásekce = "4"
        LoadItems()
    End Sub

    Private Sub btnS5_Click(sender As Object, e As System.EventArgs) Handles btnS5.Click
        zvolenásekce = "5"
        LoadItems()
    End Sub

    Private Sub btnS6_Click(sender As Object, e As System.EventArgs) Handles btnS6.Click
        If aktivováno = False Then
            MsgBox("Tato akce vyžaduje aktivaci")
            Exit Sub
        End If
        zvolenásekce = "6"
        LoadItems()
    End Sub

    Private Sub btnS7_Click(sender As Object, e As System.EventArgs) Handles btnS7.Click
        zvolenásekce = "7"
        LoadItems()
    End Sub

    Private Sub btnS8_Click(sender As Object, e As System.EventArgs) Handles btnS8.Click
        If aktivováno = False Then
            MsgBox("Tato akce vyžaduje aktivaci")
            Exit Sub
        End If
        zvolenásekce = "8"
        LoadItems()
    End Sub

    Private Sub btnS9_Click(sender As Object, e As System.EventArgs) Handles btnS9.Click
        zvolenásekce = "9"
        LoadItems()
    End Sub

    Private Sub btnS10_Click(sender As Object, e As System.EventArgs) Handles btnS10.Click
        If aktivováno = False Then
            MsgBox("Tato akce vyžaduje aktivaci")
            Exit Sub
        End If
        zvolenásekce = "10"
        LoadItems()
    End Sub


    ''' <summary>
    ''' Ranks the first thousand entries of AllItems, keys ai1 to ai1000, by their score. It writes
    ''' the ten best names to TopScore ts0 to ts9. For example, Quake with 12 and Doom with 7 become
    ''' "0000000012Quake" and "0000000007Doom", giving ts0 Quake and ts1 Doom.
    ''' </summary>
    Public Sub createTop10()
        Dim i As Integer
        Dim ts(999) As String
        For i = 0 To 999 Step 1
            ' Missing AllItems keys read as empty names.
            Dim názevPoložky As String = ini7.ReadString("AllItems", "ai" & i + 1, "")
            Dim skorePoložky As Integer = ini7.ReadInteger(názevPoložky, "score", 0)
            ' Pads the score to ten digits, the widest Integer, so that string sorting matches
            ' numeric order. For example, score 7 for "Doom" becomes "0000000007Doom".
            ts(i) = Format(skorePoložky, "0000000000") & názevPoložky
        Next
        ' Sort then reverse gives the highest score first. Equal scores end up ordered by name in
        ' reverse. Empty slots become "0000000000" and sort last.
        Array.Sort(ts)
        Array.Reverse(ts)

        ' With fewer than ten items, the leftover slots hold "0000000000" and are written as empty
        ' names.
        For i = 0 To 9 Step 1
            ' Drops the ten-digit score prefix so that only the item name is stored.
            ini7.Write("TopScore", "ts" & i, ts(i).Remove(0, 10))
        Next

    End Sub

    Private Sub KryptonButton4_Click(sender As Object, e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Shows the stored top ten in the item buttons without recomputing them, so createTop10 must
    ''' have run for current rankings. zvolenásekce is left unchanged.
    ''' </summary>
    Public Sub loadtop()
        btnP1.Text = ini7.ReadString("TopScore", "ts0", "")
        btnP2.Text = ini7.ReadString("TopScore", "ts1", "")
        btnP3.Text = ini7.ReadString("TopScore", "ts2", "")
        btnP4.Text = ini7.ReadString("TopScore", "ts3", "")
        btnP5.Text = ini7.ReadString("TopScore", "ts4", "")
        btnP6.Text = ini7.ReadString("TopScore", "ts5", "")
        btnP7.Text = ini7.ReadString("TopScore", "ts6", "")
        btnP8.Text = ini7.ReadString("TopScore", "ts7", "")
        btnP9.Text = ini7.ReadString("TopScore", "ts8", "")
        btnP10.Text = ini7.ReadString("TopScore", "ts9", "")

        ' Each icon is tried separately, so one empty or broken entry clears only its own button's
        ' icon. An empty name reads an empty path, getShortcutPath returns Nothing, and the catch
        ' clears the icon.
        Try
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

    ''' <summary>
    ''' Switches the item buttons to the stored top-ten list without calling createTop10.
    ''' </summary>
    Private Sub btnSTop_Click(sender As System.Object, e As System.EventArgs) Handles btnSTop.Click
        loadtop()
    End Sub
End Class
