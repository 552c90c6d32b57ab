Imports System.ComponentModel
Imports System.IO
Imports Microsoft.Win32
Imports System.Math

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Refreshes whatever the newly selected tab shows. The branch is chosen by page index: 4 lists
    ''' the stored activation keys, 1 starts discovery and the score bar, 2 and 3 rebuild item lists
    ''' from the AllItems section, and 0 refreshes the statistics labels.
    ''' </summary>
    Private Sub TabControl_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControl.SelectedPageChanged
        If TabControl.SelectedTabPageIndex = 4 Then 'Load keys
            Try
                Me.KryptonListBox1.Items.Clear()
                Dim nactec As New RichTextBox()
                ' Reads the key file from the system folder as plain text. If the file is missing
                ' or unreadable, the outer Catch swallows the error and the list stays empty.
                nactec.LoadFile(System.Environment.GetFolderPath(Environment.SpecialFolder.System) + "\raldaTro.act", RichTextBoxStreamType.PlainText)
                Dim p As Integer
                p = 0
                ' The loop ends only when indexing past the last line throws. Each line, empty
                ' ones included, becomes one list entry.
                Do
                    Try
                        Me.KryptonListBox1.Items.Add(nactec.Lines(p))
                        p = p + 1
                    Catch ex As Exception
                        Exit Do
                    End Try
                Loop
            Catch 'Jakakoliv chyba ohledne nactec

            End Try
        ElseIf TabControl.SelectedTabPageIndex = 1 Then 'Discovery tagpage

            ' A busy worker would throw on RunWorkerAsync, so the discovery work is called
            ' directly instead. The DoWork handler moves itself onto the UI thread in either case.
            If Tab01Discovery.IsBusy Then Tab01Discovery_DoWork(Nothing, Nothing) Else Tab01Discovery.RunWorkerAsync()

            Dim sou As String

            ' The score comes back as text and is assigned to the progress bar's Maximum by
            ' implicit conversion, so the stored value has to be numeric.
            sou = ini7.ReadString("Global", "Score", 0)
            pbScore.Properties.Maximum = sou
            pbScore.Text = sou

        ElseIf TabControl.SelectedTabPageIndex = 2 Then 'Edit All Section Items

            lbEditorÚprava.Items.Clear()
            lbManUmístění.Items.Clear()
            lbSekceSmazat.Items.Clear()

            Dim a As Integer

            ' Probes the keys ai1 through ai999 one at a time. An empty value is skipped rather
            ' than ending the scan, so gaps in the numbering are tolerated.
            For a = 1 To 999

                Try
                    If ini7.ReadString("AllItems", ("ai" & a), "") = "" Then
                    Else
                        lbEditorÚprava.Items.Add(ini7.ReadString("AllItems", "ai" & a, ""))
                        lbManUmístění.Items.Add(ini7.ReadString("AllItems", "ai" & a, ""))
                        lbSekceSmazat.Items.Add(ini7.ReadString("AllItems", "ai" & a, ""))
                        ' The items statistic in ini is rewritten after every added entry. It ends
                        ' up equal to the number of non-empty ai keys, and is left untouched when
                        ' there are none.
                        ini.Write("Stat", "items", lbEditorÚprava.Items.Count)
                    End If
                Catch ex As Exception
                    Exit For
                End Try


            Next
            ' The section selector is reset to 1 every time this tab is opened.
            numSekce.Value = 1

        ElseIf TabControl.SelectedTabPageIndex = 3 Then 'JumpList

            lbJumplistItems.Items.Clear()

            Dim a As Integer

            ' Runs the same ai1 to ai999 scan as the editor tab, but feeds only the jump-list
            ' picker.
            For a = 1 To 999

                Try
                    If ini7.ReadString("AllItems", ("ai" & a), "") = "" Then
                    Else
                        lbJumplistItems.Items.Add(ini7.ReadString("AllItems", "ai" & a, ""))
                    End If
                Catch ex As Exception
                    Exit For
                End Try
            Next

            lblJumpNáhled.Text = "Náhled položek JumListu:"
            Dim q As Integer
            ' Shows Item1Name through Item10Name from the JumpList section, with "-" for any unset
            ' entry. For example, if only Item1Name=Mail exists, the label reads the header, then
            ' "1: Mail", then "2: -" through "10: -".
            For q = 1 To 10
                Try
                    lblJumpNáhled.Text = lblJumpNáhled.Text + vbNewLine & q & ": " & ini.ReadString("JumpList", "Item" & q & "Name", "-")
                Catch ex As Exception
                    Exit For
                End Try
            Next


        ElseIf TabControl.SelectedTabPageIndex = 0 Then  'HLAVNI OKNO
            ' The two statistics come from different INI objects: the item count from ini and the
            ' run score from ini7.
            lblStatPoložek.Text = ini.ReadString("Stat", "items", "0")
            lblStatCelkemSpuštěno.Text = ini7.ReadString("Global", "Score", 0)
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Restores the saved window position, defaulting to 150,150 when nothing is stored.
        Me.Location = New Point(ini.ReadInteger("General", "LocX", 150), ini.ReadInteger("General", "LocY", 150))
        ' Only the top-left corner is checked against the working-area size. A saved X of -20, or
        ' a Y below the screen height, resets the window to 0,0.
        If Me.Location.X < 0 Or Me.Location.X > My.Computer.Screen.WorkingArea.Width Or Me.Location.Y < 0 Or Me.Location.Y > My.Computer.Screen.WorkingArea.Height Then
            MsgBox("Pravděpodobně došlo k chybnému umístění okna. Jeho pozice byla resetována")
            Me.Location = New Point(0, 0)
        End If
        ' When no size is saved, the current designer size is kept.
        Me.Size = New System.Drawing.Size(ini.ReadInteger("General", "SizX", Me.Size.Width), ini.ReadInteger("General", "SizY", Me.Size.Height))

        ' Opac is stored as a percentage, so a stored 80 gives Opacity 0.8 and a spinner value of
        ' 80.
        Me.Opacity = ini.ReadInteger("General", "Opac", 100) / 100
        numOpacity.Value = ini.ReadInteger("General", "Opac", 100)
        ' The checkbox states are stored as the strings "True" and "False" and converted to
        ' Boolean implicitly.
        chbOnTop.Checked = ini.ReadString("General", "OnTop", "False")
        chbInTask.Checked = ini.ReadString("General", "OnTask", "True")
        chbHideToSysTray.Checked = ini.ReadString("General", "HideToSysTray", "False")

        tbVyhledávač.Text = ini.ReadString("SearchImage", "def", "")
        lblStatPoložek.Text = ini.ReadString("Stat", "items", "0")
        lblStatCelkemSpuštěno.Text = ini7.ReadString("Global", "Score", 0)
    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

        Try
            ' Creating and then deleting a folder named after the current month number (for
            ' example "\7") tests write access to the application folder. If either step fails,
            ' the user is offered the help page and tabs 1 to 5 are disabled, leaving only tab 0.
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath + "\" & Now.Month)
            My.Computer.FileSystem.DeleteDirectory(My.Application.Info.DirectoryPath + "\" & Now.Month, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex As Exception
            If MsgBox("Chyba 53/001- Přístup odepřen" + vbCrLf + "Chcete otevřít webovou stránku s řešením chyby?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Try
                    Process.Start("http://help.example/Errors.html")
                Catch exc As Exception

                End Try
            End If
            Me.TabControl.TabPages(1).PageEnabled = False
            Me.TabControl.TabPages(2).PageEnabled = False
            Me.TabControl.TabPages(3).PageEnabled = False
            Me.TabControl.TabPages(4).PageEnabled = False
            Me.TabControl.TabPages(5).PageEnabled = False
        End Try

        Dim stsum As Integer

        ' The start counter is incremented and saved on every show. StLast still holds the
        ' previous start's time when it is displayed, and is overwritten with the current time
        ' only afterwards.
        stsum = ini.ReadInteger("Stat", "StSum", 0)
        stsum = stsum + 1
        ini.Write("Stat", "StSum", stsum)
        lblStatSumStart.Text = stsum
        lblStatLastStart.Text = ini.ReadString("Stat", "StLast", "-?-")
        ini.Write("Stat", "StLast", DateTime.Now)
        bgwActDateDown.RunWorkerAsync()


        lblPcVerze.Text = pcverze


        Dim kll As New RichTextBox()
        Try
            ' A missing key file is ignored here. kll then has no lines, so the first Lines(0)
            ' below throws and the form takes the unactivated branch.
            kll.LoadFile(System.Environment.GetFolderPath(Environment.SpecialFolder.System) + "\raldaTro.act", RichTextBoxStreamType.PlainText)
        Catch ex As Exception
        End Try

        ' Each key line is decoded the same way. Dashes are removed, the remaining digits after
        ' the first two are divided by the number formed by the first two, and characters 8 to 11
        ' of the quotient's text are compared with oznaceniprogramu. For example,
        ' "04-1000000000000000" gives 1000000000000000 / 4 = 250000000000000, whose characters 8
        ' to 11 are "0000".
        Dim x As String = ""
        Dim i As Integer = 0
        ' The Catch runs for any failing line: a non-numeric line, a quotient shorter than 12
        ' characters, or indexing past the last line. Running out of lines without a match
        ' therefore marks the program unactivated, and a malformed line ends the search even if a
        ' valid one follows it.
        Do
            Try
                x = kll.Lines(i)
                x = x.Replace("-", "")
                x = Int(x.Remove(0, 2)) / Int(x.Substring(0, 2))
                x = x.Substring(8, 4)
                i = i + 1
                ' On the first matching line the form marks itself activated, updates the
                ' activation panel and stops scanning.
                If x = oznaceniprogramu Then
                    aktivováno = True
                    lblStavAktivace.Text = "Program je aktivován. Omezení jsou deaktivována."
                    btnAktivovat.Text = "Aktivovat další program"
                    ProgressBar1.Visible = False
                    panAktiv.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234)
                    Me.Refresh()
                    Exit Do
                End If
            Catch
                ' In the unactivated state the panel turns pink, timNeaktivováno starts, and the
                ' whole form is disabled.
                panAktiv.StateCommon.Back.Color1 = Color.FromArgb(255, 128, 255)
                Me.Refresh()
                timNeaktivováno.Enabled = True
                Me.Enabled = False
                Exit Do
            End Try
        Loop
        ' PREF is empty, so every argument passes StartsWith and Remove(0, 0) keeps it whole.
        ' strArgument therefore ends up as the last command-line argument, with its case
        ' unchanged.
        Dim PREF As String = ""
        Dim strArgument As String = ""
        Dim param As String


        For Each param In My.Application.CommandLineArgs
            If param.ToLower.StartsWith(PREF) Then
                strArgument = param.Remove(0, PREF.Length)
            End If
        Next

        CommandInputArg = strArgument

        ' The "actme" argument opens the activation tab. The comparison is case-sensitive.
        If CommandInputArg = "actme" Then
            TabControl.SelectedTabPage = TabActivation
        End If

        ' Clears the settings-changed indicator at the end of Shown, so the form starts in the
        ' unchanged state.
        KryptonLabel24.Text = "Stav nastavení: Žádné změny"
        panSetZměny.StateCommon.Back.Color1 = Color.FromArgb(244, 244, 244)
        btnSetSave.Visible = False
        Me.Refresh()

    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Placement is saved only for an ordinary window. A window that fills the working area, is
        ' maximized or minimized, or is exactly half the working-area width keeps the previously
        ' saved values, so the next load restores the last ordinary placement.
        If Me.Size.Width = My.Computer.Screen.WorkingArea.Width And Me.Size.Height = My.Computer.Screen.WorkingArea.Height Then
        ElseIf Me.WindowState = FormWindowState.Maximized Then
        ElseIf Me.WindowState = FormWindowState.Minimized Then
        ElseIf Me.Size.Width = My.Computer.Screen.WorkingArea.Width / 2 Then
        Else
            ini.Write("General", "LocX", Me.Location.X)
            ini.Write("General", "LocY", Me.Location.Y)
            ini.Write("General", "SizX", Me.Size.Width)
            ini.Write("General", "SizY", Me.Size.Height)
        End If
    End Sub

    ''' <summary>
    ''' Checks the key in tbActOverKlic against an eight-digit code built from the first eight
    ''' characters of the uppercased tbActOverMail text.
    ''' </summary>
    Private Sub btnOverKlic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOverKlic.Click
        Try

            Dim i As Integer
            Dim s As String = ""
            Dim y As String = ""
            Dim cyklus As Integer
            Dim sec As Boolean = True
            tbActOverMail.Text = tbActOverMail.Text.ToUpper
            ' Each character maps to one digit, and anything outside A to Z maps to 4. For
            ' example, "ABCDEFGH" gives "07681412". Text shorter than eight characters makes
            ' Substring throw, which is reported as an input error below.
            For i = 0 To 7

                If tbActOverMail.Text.Substring(i, 1) = "A" Or tbActOverMail.Text.Substring(i, 1) = "Z" Then
                    s = s & 0
                ElseIf tbActOverMail.Text.Substring(i, 1) = "B" Or tbActOverMail.Text.Substring(i, 1) = "O" Then
                    s = s & 7
                ElseIf tbActOverMail.Text.Substring(i, 1) = "C" Or tbActOverMail.Text.Substring(i, 1) = "N" Then
                    s = s & 6
                ElseIf tbActOverMail.Text.Substring(i, 1) = "D" Or tbActOverMail.Text.Substring(i, 1) = "P" Then
                    s = s & 8
                ElseIf tbActOverMail.Text.Substring(i, 1) = "E" Or tbActOverMail.Text.Substring(i, 1) = "Q" Then
                    s = s & 1
                ElseIf tbActOverMail.Text.Substring(i, 1) = "F" Or tbActOverMail.Text.Substring(i, 1) = "R" Then
                    s = s & 4
                ElseIf tbActOverMail.Text.Substring(i, 1) = "G" Or tbActOverMail.Text.Substring(i, 1) = "S" Then
                    s = s & 1
                ElseIf tbActOverMail.Text.Substring(i, 1) = "H" Or tbActOverMail.Text.Substring(i, 1) = "T" Then
                    s = s & 2
                ElseIf tbActOverMail.Text.Substring(i, 1) = "I" Or tbActOverMail.Text.Substring(i, 1) = "U" Then
                    s = s & 3
                ElseIf tbActOverMail.Text.Substring(i, 1) = "J" Or tbActOverMail.Text.Substring(i, 1) = "V" Then
                    s = s & 5
                ElseIf tbActOverMail.Text.Substring(i, 1) = "K" Or tbActOverMail.Text.Substring(i, 1) = "W" Then
                    s = s & 7
                ElseIf tbActOverMail.Text.Substring(i, 1) = "L" Or tbActOverMail.Text.Substring(i, 1) = "X" Then
                    s = s & 9
                ElseIf tbActOverMail.Text.Substring(i, 1) = "M" Or tbActOverMail.Text.Substring(i, 1) = "Y" Then
                    s = s & 5
                Else
                    s = s & 4
                End If
            Next

            ' The key is decoded as at startup, except that Remove(8, 4) drops characters 8 to 11
            ' and keeps the rest. With a 12-character quotient, y is its first eight digits.
            y = tbActOverKlic.Text.Replace("-", "")
            y = Int(y.Remove(0, 2)) / Int(y.Substring(0, 2))
            y = y.Remove(8, 4)

            ' The list was filled when tab 4 opened. If the exact key text is already in it, s
            ' becomes "duplicid" so it can no longer equal y.
            For cyklus = 0 To KryptonListBox1.Items.Count - 1
                If KryptonListBox1.Items.Count = 0 Then
                    Exit For
                ElseIf KryptonListBox1.Items.Item(cyklus) = tbActOverKlic.Text Then
                    s = "duplicid"
                End If
            Next

            If y = s Then
                sec = True
                lblActOverKlice.Text = "Ukládá se aktivační klíč..."
                lblActOverKlice.Visible = True
            ElseIf s = "duplicid" Then
                sec = False
                lblActOverKlice.Text = "Aktivační klíč je již vložen"
                lblActOverKlice.Visible = True
            Else
                sec = False
                lblActOverKlice.Text = "Chybný aktivační klíč"
                lblActOverKlice.Visible = True
            End If

            ' On success the registration details go into the LastReg section, the activator
            ' executable in the application folder is started, and the form is closed. If starting
            ' the activator throws, the form stays open. The timer is enabled in both cases to
            ' poll the key file for the new key.
            If sec = True Then

                ini.Write("LastReg", "Program", "Gold! EasyStart")
                ini.Write("LastReg", "Verze", "8.0")
                ini.Write("LastReg", "Path", My.Application.Info.DirectoryPath)
                ini.Write("LastReg", "Key", tbActOverKlic.Text)
                ini.Write("LastReg", "TotalPath", Reflection.Assembly.GetExecutingAssembly.Location)

                Try
                    Process.Start(My.Application.Info.DirectoryPath + "\Gold! Activator.exe")
                    Me.Close()
                Catch ex As Exception

                End Try

                timActZapisovaniAktivace.Enabled = True
            ElseIf s = "duplicid" Then
                ' A duplicate key turns the panel light pink, while a wrong key uses the stronger
                ' pink below.
                PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
                Me.Refresh()
            Else
                PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(255, 128, 255)
                Me.Refresh()
            End If
        Catch ex As Exception
            ' Any exception, such as mail text that is too short or a key that is not numeric, is
            ' reported as bad input.
            MsgBox("Chyba ve vstupních datech. Překontrolujte je.")
        End Try
    End Sub

    Private Sub Tab01Discovery_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles Tab01Discovery.DoWork
        ' When running on the worker thread, the handler re-invokes itself on the UI thread and
        ' waits. As a result, loadtop and LoadImagesForSections always run on the UI thread. The
        ' direct call from the tab handler passes Nothing and is already on that thread.
        If InvokeRequired Then Invoke(New DoWorkEventHandler(AddressOf Tab01Discovery_DoWork), sender, e) : Exit Sub
        If btnSTop.Checked = True Then
            loadtop()
        End If
        LoadImagesForSections()
    End Sub

    Private Sub KryptonListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonListBox1.SelectedIndexChanged
        Try
            Dim QQ As String = KryptonListBox1.SelectedItem
            QQ = QQ.Replace("-", "")
            ' Decodes the selected key as at startup. The first two characters of the
            ' four-character code pick a program name, and the next two give a version with a dot
            ' after the first digit. For example, code "1980" yields the name for "19" followed by
            ' " 8.0".
            QQ = Int(QQ.Remove(0, 2)) / Int(QQ.Substring(0, 2))
            QQ = QQ.Substring(8, 4)
            Select Case QQ.Substring(0, 2)
                Case "19"
                    lblAktivovanýProgram.Text = "Gold! EasyStart"
                Case "37"
                    lblAktivovanýProgram.Text = "Gold! MyMemory"
                Case "64"
                    lblAktivovanýProgram.Text = "Gold! DriveSpace"
                Case "55"
                    lblAktivovanýProgram.Text = "Gold! TimeOff"
                Case "94"
                    lblAktivovanýProgram.Text = "Gold! StartUpControl"
                Case "26"
                    lblAktivovanýProgram.Text = "Gold! PassCage"
                Case "41"
                    lblAktivovanýProgram.Text = "Gold! CsList"
                ' An unrecognised prefix uses the fallback text, to which the version is still
                ' appended. Any decoding failure leaves the label unchanged.
                Case Else
                    lblAktivovanýProgram.Text = "Neznámý program ve verzi"
            End Select
            Dim verze As String = QQ.Substring(2, 2)
            verze = verze.Insert(1, ".")
            lblAktivovanýProgram.Text = lblAktivovanýProgram.Text + " " + verze
        Catch ex As Exception
        End Try
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Try
            ' Opens the web page in the default handler and ignores any failure.
            Process.Start("http://web.example/")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs after a successful check. It reloads the key file into the list and looks for the
    ''' entered key.
    ''' </summary>
    Private Sub timActZapisovaniAktivace_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timActZapisovaniAktivace.Tick
        Me.KryptonListBox1.Items.Clear()
        Dim nactec As New RichTextBox()
        Try
            ' If the file cannot be read, failure is shown and the timer is stopped. The loops
            ' below then end at once, because the empty box has no Lines(0).
            nactec.LoadFile(System.Environment.GetFolderPath(Environment.SpecialFolder.System) + "\raldaTro.act", RichTextBoxStreamType.PlainText)
        Catch ex As Exception
            lblActOverKlice.Text = "Klíč se nepodařilo uložit"
            lblActOverKlice.Visible = True
            timActZapisovaniAktivace.Enabled = False
            PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
            Me.Refresh()
        End Try

        Dim p As Integer
        p = 0
        Do
            Try
                Me.KryptonListBox1.Items.Add(nactec.Lines(p))
                p = p + 1
            Catch ex As Exception
                Exit Do
            End Try
        Loop
        ' The second pass ends when Items(p) indexes past the end and throws.
        p = 0
        Do
            Try
                If Me.KryptonListBox1.Items(p) = Me.tbActOverKlic.Text Then
                    lblActOverKlice.Text = "Klíč byl úspěšně uložen"
                    lblActOverKlice.Visible = True
                    PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(191, 210, 234)
                    Me.Refresh()
                    timActZapisovaniAktivace.Enabled = False
                    Exit Do
                Else
                    ' The interval grows by 500 ms for each non-matching line, not once per tick.
                    ' After it passes 2500 the timer stops with a failure message, but the scan
                    ' continues, so a later matching line still reports success.
                    timActZapisovaniAktivace.Interval = timActZapisovaniAktivace.Interval + 500
                    If timActZapisovaniAktivace.Interval > 2500 Then
                        lblActOverKlice.Text = "Klíč se nepodařilo uložit"
                        lblActOverKlice.Visible = True
                        timActZapisovaniAktivace.Enabled = False
                        PanActZadávání.StateCommon.Back.Color1 = Color.FromArgb(255, 192, 255)
                        Me.Refresh()
                    End If
                End If
                p = p + 1
            Catch ex As Exception
                Exit Do
            End Try
        Loop
    End Sub
End Class
