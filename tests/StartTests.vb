Imports System.IO
Imports System.Net
Imports System.Windows.Forms
Imports Xunit

''' <summary>
''' Each test starts the program through Program.Spusť, passing a callback that inspects the form
''' (p.Form), its settings stores (p.Ini, p.Ini7) and the recorded message texts (p.Zprávy), plus an
''' optional příprava step that writes settings which the assertions expect to be in effect at
''' start-up. The callback drives the form through p.Stránka, p.Klikni, p.Vyvolej and p.ČekejNa.
''' Aktualizace puts a local HttpListener in front of the update check, answers it with a chosen
''' version string, and closes the listener once the check has been verified.
''' Nastavení_NeuloženéAUloženéZměny_PlatíPřiDalšímStartu chains two starts, feeding the settings
''' file saved by the first start into the second.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Start_ObnovíOknoAPočítáSpuštění()
        Program.Spusť(
            Sub(p)
                ' The seven tab captions are checked in index order, so the indexes given to
                ' p.Stránka later map to these pages: 4 is "Aktivace", 5 is "Nastavení" and 6 is
                ' "O programu".
                Assert.Equal({"Domů", "Procházení", "Manažer položek", "Možnosti položek", "Aktivace", "Nastavení", "O programu"},
                             Enumerable.Range(0, 7).Select(Function(i) p.Form.TabControl.TabPages(i).Text).ToArray())
                Assert.Equal(New Drawing.Point(100, 120), p.Form.Location)
                ' not scaled past the fixed window: "Uložit" stays where the designer put it (stubs/fonts.conf)
                Assert.Equal(New Drawing.Point(696, 291), p.Form.KryptonButton7.Location)
                ' Start-up adds one to the stored count: the příprava step writes StSum 4, and the
                ' label then shows "5".
                Assert.Equal("5", p.Form.lblStatSumStart.Text)
                ' The label shows the previous StLast value, read before start-up overwrites it
                ' with the current time (checked two lines down).
                Assert.Equal("14.12.2026 20:00", p.Form.lblStatLastStart.Text)
                Assert.Equal(5, p.Ini.ReadInteger("Stat", "StSum", 0))
                Assert.True(CDate(p.Ini.ReadString("Stat", "StLast")) > Now.AddMinutes(-5))
            End Sub,
            příprava:=Sub(p)
                          p.Ini.Write("General", "LocX", 100)
                          p.Ini.Write("General", "LocY", 120)
                          p.Ini.Write("Stat", "StSum", 4)
                          p.Ini.Write("Stat", "StLast", "14.12.2026 20:00")
                      End Sub)
    End Sub

    <Fact>
    Public Sub Start_OknoMimoObrazovku_VrátíSeNaNulu()
        Program.Spusť(
            Sub(p)
                Assert.Contains("Pravděpodobně došlo k chybnému umístění okna. Jeho pozice byla resetována", p.Zprávy)
                ' LocX 50000 puts the window off any screen, so start-up resets the location to
                ' 0,0 and reports it with the message above.
                Assert.Equal(New Drawing.Point(0, 0), p.Form.Location)
            End Sub,
            příprava:=Sub(p) p.Ini.Write("General", "LocX", 50000))
    End Sub

    <Fact>
    Public Sub Start_BezKlíče_ČekáNaProgresAPakPovolíOkno()
        Program.Spusť(
            Sub(p)
                ' Without a key, the activation panel is the pink 255,128,255 and the form stays
                ' disabled until the progress bar reaches 100.
                Assert.Equal(Program.Barva(255, 128, 255).ToArgb(), p.Form.panAktiv.StateCommon.Back.Color1.ToArgb())
                Assert.False(p.Form.Enabled)
                Assert.NotEqual("100", p.Form.ProgressBar1.Text)
                ' čekatNaOkno:=False lets the checks above see the form while it is still
                ' disabled; this call then waits up to 10000 for the form to become enabled.
                p.ČekejNa(Function() p.Form.Enabled, 10000)
                Assert.True(p.Form.Enabled)
                Assert.Equal("100", p.Form.ProgressBar1.Text)
                Assert.Equal("Program není aktivován. Některé funkce jsou omezeny.", p.Form.lblStavAktivace.Text)
            End Sub, čekatNaOkno:=False)
    End Sub

    <Fact>
    Public Sub Start_Actme_OtevřeAktivaci()
        ' The "actme" argument makes the program open with the activation tab selected.
        Program.Spusť(Sub(p) Assert.Same(p.Form.TabActivation, p.Form.TabControl.SelectedTabPage), {"actme"})
    End Sub

    ''' <summary>The update check against a server on this machine that answers for vendor.example.</summary>
    Private Shared Sub Aktualizace(ByVal webVerze As String, ByVal ověř As Action(Of Program))
        Dim server As HttpListener = Nothing
        ' With webVerze Nothing, no listener is started, so the update lookup gets no answer and
        ' the failure path is exercised.
        If webVerze IsNot Nothing Then
            server = New HttpListener()
            server.Prefixes.Add("http://vendor.example:80/aktual/")
            server.Start()
            ' Only one request is accepted, and it is answered with the version text followed by
            ' CRLF, in ASCII.
            server.BeginGetContext(Sub(výsledek)
                                       Dim ctx As HttpListenerContext = server.EndGetContext(výsledek)
                                       Dim data As Byte() = Text.Encoding.ASCII.GetBytes(webVerze & vbCrLf)
                                       ctx.Response.OutputStream.Write(data, 0, data.Length)
                                       ctx.Response.Close()
                                   End Sub, Nothing)
        End If
        Try
            Program.Spusť(Sub(p)
                              ' The label holds "Zjišťuje se..." until the lookup finishes, so the
                              ' checks run only after it changes or the 10000 timeout passes.
                              p.ČekejNa(Function() p.Form.lblWebVerze.Text <> "Zjišťuje se...", 10000)
                              ověř(p)
                          End Sub)
        Finally
            ' The listener is closed even when a check fails, so a later call, such as the second
            ' one in the same test, can register the same prefix again.
            If server IsNot Nothing Then server.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Aktualizace_NovějšíVerze_RůžovýPanelAStažení()
        ' The server reports 8.1 against the local 8.0, so the download button is shown and the
        ' panel turns pink 255,128,255.
        Aktualizace("8.1", Sub(p)
                               Assert.Equal("8.1", p.Form.lblWebVerze.Text)
                               Assert.Equal("8.0", p.Form.lblPcVerze.Text)
                               Assert.True(p.Form.btnStáhnouNovouVerzi.Visible)
                               Assert.Equal(Program.Barva(255, 128, 255).ToArgb(), p.Form.panAktual.StateCommon.Back.Color1.ToArgb())
                           End Sub)
    End Sub

    <Fact>
    Public Sub Aktualizace_StejnáVerzeNeboŽádnáOdpověď()
        ' An equal version leaves the button hidden and the panel at 191,210,234; no answer,
        ' checked next, gives the error text and 255,192,255.
        Aktualizace("8.0", Sub(p)
                               Assert.Equal("8.0", p.Form.lblWebVerze.Text)
                               Assert.False(p.Form.btnStáhnouNovouVerzi.Visible)
                               Assert.Equal(Program.Barva(191, 210, 234).ToArgb(), p.Form.panAktual.StateCommon.Back.Color1.ToArgb())
                           End Sub)
        Aktualizace(Nothing, Sub(p)
                                 Assert.Equal("Nepodařilo se zjistit, zkuste to prosím později", p.Form.lblWebVerze.Text)
                                 Assert.False(p.Form.btnStáhnouNovouVerzi.Visible)
                                 Assert.Equal(Program.Barva(255, 192, 255).ToArgb(), p.Form.panAktual.StateCommon.Back.Color1.ToArgb())
                             End Sub)
    End Sub

    <Fact>
    Public Sub Nastavení_NeuloženéAUloženéZměny_PlatíPřiDalšímStartu()
        Program.Spusť(
            Sub(p)
                p.Stránka(5)
                Assert.Equal("Stav nastavení: Žádné změny", p.Form.KryptonLabel24.Text)
                Assert.False(p.Form.btnSetSave.Visible)
                p.Form.chbOnTop.Checked = True
                p.Form.numOpacity.Value = 60
                p.Form.tbVyhledávač.Text = "http://obrazky.example/?q=*GES*"
                Assert.Equal("Stav nastavení: Neuložené změny", p.Form.KryptonLabel24.Text)
                Assert.Equal(Program.Barva(255, 192, 255).ToArgb(), p.Form.panSetZměny.StateCommon.Back.Color1.ToArgb())
                Assert.True(p.Form.btnSetSave.Visible)
                ' Edits are not written before saving: OnTop is still missing from the file, so
                ' the default "" comes back.
                Assert.Equal("", p.Ini.ReadString("General", "OnTop", ""))
                p.Klikni(p.Form.btnSetSave)
                Assert.Equal("Stav nastavení: Změny uloženy", p.Form.KryptonLabel24.Text)
                Assert.Equal(Program.Barva(191, 210, 234).ToArgb(), p.Form.panSetZměny.StateCommon.Back.Color1.ToArgb())
                Assert.False(p.Form.btnSetSave.Visible)
                Assert.Equal("True", p.Ini.ReadString("General", "OnTop", ""))
                ' numOpacity 60 is stored as 60, and on the next start it becomes Opacity 0.6,
                ' checked to two decimal places.
                Assert.Equal(60, p.Ini.ReadInteger("General", "Opac", 0))
            End Sub)
        Dim ini As New Gold_EasyStart.workIni.IniReader(Path.Combine(Program.Složka, "set.ini"))
        ' The file as saved by the first start is written back in the second start's příprava
        ' step, so the second start sees exactly what the first one saved.
        Dim uloženo As String = File.ReadAllText(Path.Combine(Program.Složka, "set.ini"))
        Program.Spusť(
            Sub(p)
                Assert.True(p.Form.chbOnTop.Checked)
                Assert.True(p.Form.TopMost)
                Assert.Equal(60, p.Form.numOpacity.Value)
                Assert.Equal(0.6, p.Form.Opacity, 2)
                Assert.Equal("http://obrazky.example/?q=*GES*", p.Form.tbVyhledávač.Text)
                Assert.Equal("Stav nastavení: Žádné změny", p.Form.KryptonLabel24.Text)
            End Sub, příprava:=Sub(p) File.WriteAllText(Path.Combine(Program.Složka, "set.ini"), uloženo))
    End Sub

    <Fact>
    Public Sub OznamovacíOblast_SkrytíAKliknutíNaIkonu()
        Program.Spusť(
            Sub(p)
                ' With HideToSysTray set, a minimized form that is deactivated hides itself and
                ' shows the tray icon; clicking the icon reverses this and restores the Normal
                ' state.
                p.Form.WindowState = FormWindowState.Minimized
                p.Vyvolej(p.Form, "OnDeactivate", EventArgs.Empty)
                Assert.True(p.Form.niNotify.Visible)
                Assert.False(p.Form.Visible)
                p.Vyvolej(p.Form.niNotify, "OnClick", EventArgs.Empty)
                Assert.False(p.Form.niNotify.Visible)
                Assert.True(p.Form.Visible)
                Assert.Equal(FormWindowState.Normal, p.Form.WindowState)
            End Sub, příprava:=Sub(p) p.Ini.Write("General", "HideToSysTray", True))
    End Sub

    <Fact>
    Public Sub Domů_StatistikyAOdkazy()
        Program.Spusť(
            Sub(p)
                ' The item count comes from Stat/items in the first store and the launch total
                ' from Global/Score in the second store (Ini7).
                Assert.Equal("3", p.Form.lblStatPoložek.Text)
                Assert.Equal("17", p.Form.lblStatCelkemSpuštěno.Text)
                p.Stránka(6)
                p.Klikni(p.Form.KryptonButton3)
                p.Klikni(p.Form.KryptonButton2)
                p.Stránka(4)
                p.Klikni(p.Form.KryptonButton1)
                ' Of the three clicks, only KryptonButton1 on the Aktivace page records a message,
                ' the failure to open a mailto: handler; the two clicks on the "O programu" page
                ' record none.
                Assert.Equal({"Nelze spustit asociovaný program pro příkaz ""mailto:"""}, p.Zprávy)
            End Sub,
            příprava:=Sub(p)
                          p.Ini.Write("Stat", "items", 3)
                          p.Ini7.Write("Global", "Score", 17)
                      End Sub)
    End Sub

End Class
