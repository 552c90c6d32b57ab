Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class ProcházeníTests

    ''' <summary>
    ''' Section 1 gets Hra in slot 1, reached through a shortcut to a real script, and Kalkulačka in
    ''' slot 3 with a missing target, leaving slot 2 empty; Kalkulačka also fills section 3 slot 1,
    ''' and no AllItems entries are written.
    ''' </summary>
    Private Shared Sub Sekce1(ByVal p As Program)
        p.Položka("Hra", Program.Zástupce("hra.lnk", Program.Spustitelný("hra.sh")))
        p.Položka("Kalkulačka", Path.Combine(Program.Složka, "hry", "chybí.sh"))
        p.Ini7.Write("ItemsSection1", "Item1", "Hra")
        p.Ini7.Write("ItemsSection1", "Item3", "Kalkulačka")
        p.Ini7.Write("ItemsSection3", "Item1", "Kalkulačka")
    End Sub

    <Fact>
    Public Sub Sekce_UkážePoložkySIkonami()
        Program.Spusť(
            Sub(p)
                p.Stránka(1)
                p.Klikni(p.Form.btnS1)
                ' Empty slots show empty text, so the array mirrors Item1 to Item10 of
                ' ItemsSection1.
                Assert.Equal({"Hra", "", "Kalkulačka", "", "", "", "", "", "", ""}, TlačítkaPoložek(p).Select(Function(b) b.Text).ToArray())
                ' Hra, whose shortcut reaches an existing file, gets a 28x28 image on its button;
                ' Kalkulačka, whose target is missing, gets none.
                Assert.Equal(New Drawing.Size(28, 28), p.Form.btnP1.Values.Image.Size)
                Assert.Null(p.Form.btnP3.Values.Image)
                Assert.Equal("Gold! EasyStart 8", p.Form.lblNázev.Text)
                p.Klikni(p.Form.btnS3)
                Assert.Equal("Kalkulačka", p.Form.btnP1.Text)
                Assert.Null(p.Form.btnP1.Values.Image)
                Assert.True(p.Form.btnS3.Checked)
                Assert.False(p.Form.btnS1.Checked)
            End Sub, příprava:=AddressOf Sekce1)
    End Sub

    ''' <summary>
    ''' The ten slot buttons from btnP1 to btnP10, so array index i is slot i + 1; callers compare
    ''' their texts against expected slot lists.
    ''' </summary>
    Private Shared Function TlačítkaPoložek(ByVal p As Program) As ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Dim f As Gold_EasyStart.Form1 = p.Form
        Return {f.btnP1, f.btnP2, f.btnP3, f.btnP4, f.btnP5, f.btnP6, f.btnP7, f.btnP8, f.btnP9, f.btnP10}
    End Function

    <Fact>
    Public Sub SekceObrázky_TlačítkoSekceUkážeZvolenýObrázek()
        Dim obrázek As String = Path.Combine(Program.Složka, "logoSec", "gesLogo818.png")
        ' The test overwrites an existing picture in logoSec with a 7x5 one, so the original bytes
        ' are kept and written back in Finally whatever the outcome.
        Dim původní As Byte() = File.ReadAllBytes(obrázek)
        Try
            Program.Spusť(
                Sub(p)
                    p.Stránka(3)
                    p.Klikni(p.Form.KryptonButton11)
                    Assert.Equal({"Nevybrali jste sekci nebo obrázek"}, p.Zprávy)
                    p.Form.KryptonListBox3.SelectedItem = "4"
                    p.Form.KryptonListBox2.SelectedItem = "818"
                    ' Choosing section "4" and picture "818" previews that picture, the 7x5 file
                    ' written in the preparation, on KryptonCheckButton1.
                    Assert.Equal(New Drawing.Size(7, 5), p.Form.KryptonCheckButton1.Values.Image.Size)
                    p.Klikni(p.Form.KryptonButton11)
                    ' The choice is stored under SectionImages as "si" plus the section number.
                    Assert.Equal("818", p.Ini7.ReadString("SectionImages", "si4"))
                    p.Form.KryptonListBox3.SelectedItem = "1"
                    ' Moving to another section and back reloads the stored choice, which
                    ' KryptonCheckButton2 is expected to show.
                    p.Form.KryptonListBox3.SelectedItem = "4"
                    Assert.Equal(New Drawing.Size(7, 5), p.Form.KryptonCheckButton2.Values.Image.Size)
                    p.Stránka(1)
                    Assert.Equal(New Drawing.Size(7, 5), p.Form.btnS4.Values.Image.Size)
                    ' On the browsing page section 4 shows the chosen picture while section 3
                    ' keeps a 48x48 image.
                    Assert.Equal(New Drawing.Size(48, 48), p.Form.btnS3.Values.Image.Size)
                End Sub, příprava:=Sub(p)
                                      Using bmp As New Drawing.Bitmap(7, 5)
                                          bmp.Save(obrázek, Drawing.Imaging.ImageFormat.Png)
                                      End Using
                                  End Sub)
        Finally
            File.WriteAllBytes(obrázek, původní)
        End Try
    End Sub

    <Fact>
    Public Sub TopDeset_NejspouštěnějšíNahoře()
        Program.Spusť(
            Sub(p)
                p.Stránka(1)
                Assert.True(p.Form.btnSTop.Checked)
                ' The Top list is checked when the page first opens, and its slots follow TopScore
                ' ts0 and ts1; Doom shows although it has no item section.
                Assert.Equal({"Doom", "Hra", "", "", "", "", "", "", "", ""}, TlačítkaPoložek(p).Select(Function(b) b.Text).ToArray())
                p.Klikni(p.Form.btnS1)
                p.Klikni(p.Form.btnSTop)
                Assert.Equal("Doom", p.Form.btnP1.Text)
                Assert.Equal(New Drawing.Size(28, 28), p.Form.btnP2.Values.Image.Size)
            End Sub,
            příprava:=Sub(p)
                          Sekce1(p)
                          p.Ini7.Write("TopScore", "ts0", "Doom")
                          p.Ini7.Write("TopScore", "ts1", "Hra")
                      End Sub)
    End Sub

    ''' <summary>createTop10: highest first, empty slots last, score read case-blind.</summary>
    <Fact>
    Public Sub TopDeset_Pravidla()
        Program.Spusť(
            Sub(p)
                p.Form.createTop10()
                ' Scores Quake 100, Doom 42, Hra 7 and Tetris none give this order, with Tetris
                ' last among names; Doom sits at ai5 after a gap at ai4 and is still ranked.
                Assert.Equal({"Quake", "Doom", "Hra", "Tetris", "", "", "", "", "", ""}, Enumerable.Range(0, 10).Select(Function(i) p.Ini7.ReadString("TopScore", "ts" & i)).ToArray())
            End Sub,
            příprava:=Sub(p)
                          p.Ini7.Write("AllItems", "ai1", "Hra")
                          p.Ini7.Write("AllItems", "ai2", "Quake")
                          p.Ini7.Write("AllItems", "ai3", "Tetris")
                          p.Ini7.Write("AllItems", "ai5", "Doom")
                          p.Ini7.Write("Hra", "Score", 7)
                          p.Ini7.Write("Quake", "score", 100)
                          p.Ini7.Write("Doom", "SCORE", 42)
                      End Sub)
    End Sub

    <Fact>
    Public Sub Detail_NázevPopisSkóreAObrázky()
        Program.Spusť(
            Sub(p)
                Dim f As Gold_EasyStart.Form1 = p.Form
                p.Stránka(1)
                p.Klikni(f.btnS1)
                p.Klikni(f.btnP1)
                Assert.Equal("Hra", f.lblNázev.Text)
                Assert.Equal("Štítek Hra", f.lblLabel.Text)
                Assert.Equal("Popis Hra", f.txDescription.Text)
                ' The bar's maximum is 10, Doom's score and the ts0 entry, while Hra's own score 4
                ' is shown as text.
                Assert.Equal(10, f.pbScore.Properties.Maximum)
                Assert.Equal("4", f.pbScore.Text)
                Assert.Equal(New Drawing.Size(30, 20), f.pbImage.Image.Size)
                ' Picture 2 is the default view, showing hra2.png at 30x20.
                Assert.True(f.KryptonCheckButton22.Checked)
                p.Klikni(f.KryptonCheckButton21)
                ' Picture 1 is empty, yet the 30x20 image stays after choosing it.
                Assert.Equal(New Drawing.Size(30, 20), f.pbImage.Image.Size)
                p.Klikni(f.KryptonCheckButton23)
                ' KryptonCheckButton23 gives a 64x64 image, the size the fallback test also
                ' expects from this view.
                Assert.Equal(New Drawing.Size(64, 64), f.pbImage.Image.Size)
                p.Klikni(f.btnP3)
                ' Kalkulačka has no pictures and a missing target and shows a 424x231 image.
                Assert.Equal(New Drawing.Size(424, 231), f.pbImage.Image.Size)
                p.Klikni(f.btnP2)
                Assert.Equal("Gold! EasyStart 8", f.lblNázev.Text)
                ' An empty slot resets the title and puts a notice in the description while the
                ' 424x231 image remains.
                Assert.StartsWith("Zvolená umístění je prázdné.", f.txDescription.Text)
                Assert.Equal(New Drawing.Size(424, 231), f.pbImage.Image.Size)
            End Sub,
            příprava:=Sub(p)
                          Sekce1(p)
                          p.Ini7.Write("Hra", "Image2", Program.Obrázek("hra2.png", 30, 20))
                          p.Ini7.Write("Hra", "Score", 4)
                          p.Ini7.Write("Doom", "Score", 10)
                          p.Ini7.Write("TopScore", "ts0", "Doom")
                      End Sub)
    End Sub

    ''' <summary>Picture 2 falls back to picture 1; with neither, picture 1 falls back to the icon.</summary>
    <Fact>
    Public Sub Detail_ZáložníObrázky()
        Program.Spusť(
            Sub(p)
                Dim f As Gold_EasyStart.Form1 = p.Form
                p.Stránka(1)
                p.Klikni(f.btnS1)
                p.Klikni(f.btnP3)
                Assert.Equal(New Drawing.Size(12, 9), f.pbImage.Image.Size)
                p.Klikni(f.KryptonCheckButton22)
                Assert.Equal(New Drawing.Size(12, 9), f.pbImage.Image.Size)
                ' The fallback also moves the check to the picture 1 button.
                Assert.True(f.KryptonCheckButton21.Checked)
                p.Klikni(f.btnP1)
                Assert.Equal(New Drawing.Size(64, 64), f.pbImage.Image.Size)
                ' For Hra, with no pictures, the check moves to KryptonCheckButton23 along with
                ' the 64x64 image.
                Assert.True(f.KryptonCheckButton23.Checked)
            End Sub, příprava:=AddressOf Sekce1SObrázkem)
    End Sub

    Private Shared Sub Sekce1SObrázkem(ByVal p As Program)
        Sekce1(p)
        p.Ini7.Write("Kalkulačka", "Image1", Program.Obrázek("kalk1.png", 12, 9))
    End Sub

    ''' <summary>The loads in the background reach the controls on the window's thread (checked as
    ''' under a debugger); a tab, section, item or picture chosen while a load still runs loads too.</summary>
    <Fact>
    Public Sub Detail_VolbaBěhemNačítání()
        Program.Spusť(
            Sub(p)
                Dim f As Gold_EasyStart.Form1 = p.Form
                ' With this Shared flag set, touching a control off the thread that created it
                ' throws, so a load doing so fails the test; Finally clears it so later tests run
                ' without the check.
                Control.CheckForIllegalCrossThreadCalls = True
                Try
                    f.TabControl.SelectedTabPageIndex = 1
                    f.TabControl.SelectedTabPageIndex = 0
                    p.Stránka(1)
                    p.Klikni(f.btnS1)
                    Assert.Equal(New Drawing.Size(28, 28), f.btnP1.Values.Image.Size)
                    p.Klikni(f.btnP3)
                    Assert.Equal(New Drawing.Size(12, 9), f.pbImage.Image.Size)
                    ' A wait of 0 returns without pumping messages, so the next click arrives
                    ' while section 3 may still be loading; the shown result must be section 1's.
                    p.Vyvolej(f.btnS3, "OnClick", EventArgs.Empty, 0)
                    p.Klikni(f.btnS1)
                    Assert.Equal("Hra", f.btnP1.Text)
                    ' The same pattern for items: the slot 1 choice is cut short by slot 3, which
                    ' must win.
                    p.Vyvolej(f.btnP1, "OnClick", EventArgs.Empty, 0)
                    p.Klikni(f.btnP3)
                    Assert.Equal("Kalkulačka", f.lblNázev.Text)
                    Assert.Equal(New Drawing.Size(12, 9), f.pbImage.Image.Size)
                    ' And for pictures: the KryptonCheckButton23 view is replaced at once by
                    ' picture 1, which must win.
                    p.Vyvolej(f.KryptonCheckButton23, "OnClick", EventArgs.Empty, 0)
                    p.Klikni(f.KryptonCheckButton21)
                    Assert.Equal(New Drawing.Size(12, 9), f.pbImage.Image.Size)
                    Assert.True(f.KryptonCheckButton21.Checked)
                Finally
                    Control.CheckForIllegalCrossThreadCalls = False
                End Try
            End Sub, příprava:=AddressOf Sekce1SObrázkem)
    End Sub

    ''' <summary>
    ''' Checks a finished start: the script's mark file, item and Global scores both equal to skóre,
    ''' the item heading TopScore, and LastStart shifted down, so Starší, Nejstarší at ls0 and ls1
    ''' become name, Starší, Nejstarší.
    ''' </summary>
    Private Shared Sub Spuštěná(ByVal p As Program, ByVal název As String, ByVal skóre As Integer)
        ' The script runs as a separate process, so its mark file is waited for up to 5 seconds.
        Assert.True(p.ČekejNaSoubor(Path.Combine(Program.Složka, "hry", "hra.sh.spuštěno")))
        Assert.Equal(skóre, p.Ini7.ReadInteger(název, "Score", 0))
        Assert.Equal(skóre, p.Ini7.ReadInteger("Global", "Score", 0))
        Assert.Equal(název, p.Ini7.ReadString("TopScore", "ts0"))
        Assert.Equal({název, "Starší", "Nejstarší"}, {"ls0", "ls1", "ls2"}.Select(Function(k) p.Ini7.ReadString("LastStart", k)).ToArray())
    End Sub

    ''' <summary>
    ''' One item, Střílečka, in section 1 slot 1 and AllItems ai1, with a script as target; two
    ''' earlier starts in LastStart let the shift be seen.
    ''' </summary>
    Private Shared Sub Spustitelná(ByVal p As Program, Optional ByVal zpráva As String = "Zapněte gamepad")
        p.Položka("Střílečka", Program.Spustitelný("hra.sh"), zpráva)
        p.Ini7.Write("AllItems", "ai1", "Střílečka")
        p.Ini7.Write("ItemsSection1", "Item1", "Střílečka")
        p.Ini7.Write("LastStart", "ls0", "Starší")
        p.Ini7.Write("LastStart", "ls1", "Nejstarší")
    End Sub

    <Fact>
    Public Sub Spustit_ZprávaPakSpuštěníAZavření()
        Program.Spusť(
            Sub(p)
                p.Stránka(1)
                p.Klikni(p.Form.btnS1)
                p.Klikni(p.Form.btnP1)
                p.Klikni(p.Form.KryptonDropButton1)
                ' The item has a message, so the first click shows it in panZpráva without
                ' starting anything, as the unchanged Global score confirms.
                Assert.True(p.Form.panZpráva.Visible)
                Assert.Equal("Zapněte gamepad", p.Form.rtboxMess.Text)
                Assert.Equal(0, p.Ini7.ReadInteger("Global", "Score", 0))
                p.Klikni(p.Form.KryptonButton4)
                Spuštěná(p, "Střílečka", 1)
                ' After starting, the window is either disposed or hidden; both count.
                Assert.True(p.Form.IsDisposed OrElse Not p.Form.Visible)
            End Sub, příprava:=AddressOf Spustitelná)
    End Sub

    <Fact>
    Public Sub SekundárníStart_SpustíAMinimalizuje()
        Program.Spusť(
            Sub(p)
                p.Stránka(1)
                p.Klikni(p.Form.btnS1)
                p.Klikni(p.Form.btnP1)
                ' The menu command is executed directly rather than clicked, so Klikni's wait does
                ' not apply and a fixed pause follows.
                p.Form.KryptonContextMenuItem1.KryptonCommand.PerformExecute()
                p.Čekej(300)
                Spuštěná(p, "Střílečka", 1)
                Assert.False(p.Form.IsDisposed)
                ' Unlike the main start, this one keeps the form and minimizes it.
                Assert.Equal(FormWindowState.Minimized, p.Form.WindowState)
            End Sub, příprava:=Sub(p) Spustitelná(p, ""))
    End Sub

    ''' <summary>No item chosen, a missing target and a shortcut whose target is missing.</summary>
    <Fact>
    Public Sub Spustit_ChybějícíCíle()
        Program.Spusť(
            Sub(p)
                Dim f As Gold_EasyStart.Form1 = p.Form
                p.Stránka(1)
                p.Klikni(f.btnS1)
                p.Klikni(f.btnP2)
                p.Klikni(f.KryptonDropButton1)
                f.KryptonContextMenuItem1.KryptonCommand.PerformExecute()
                ' Slot 2 is empty, so the drop button and the menu command both refuse with the
                ' same message.
                p.Čekej(100)
                p.Klikni(f.btnP3)
                p.Klikni(f.KryptonDropButton1)
                p.Klikni(f.btnP1)
                ' Hra's Path was replaced in the preparation by a shortcut whose target is
                ' missing.
                p.Klikni(f.KryptonDropButton1)
                Assert.Equal({"Nejprve vyberte položku, kterou chcete spustit", "Nejprve vyberte položku, kterou chcete spustit",
                              "Položku nelze spustit: Cílový soubor nenalezen", "Položku nelze spustit: Cíl ze zástupce nenalezen"}, p.Zprávy)
                Assert.Equal(0, p.Ini7.ReadInteger("Global", "Score", 0))
                Assert.False(f.IsDisposed)
            End Sub,
            příprava:=Sub(p)
                          Sekce1(p)
                          p.Ini7.Write("Hra", "Path", Program.Zástupce("rozbitý.lnk", Path.Combine(Program.Složka, "hry", "není.sh")))
                      End Sub)
    End Sub

    <Fact>
    Public Sub UpravitZobrazenou_OtevřeManažerSPoložkou()
        Program.Spusť(
            Sub(p)
                p.Stránka(1)
                p.Form.KryptonContextMenuItem2.KryptonCommand.PerformExecute()
                Assert.Equal({"Nejprve vyberte položku, kterou chcete editovat"}, p.Zprávy)
                p.Klikni(p.Form.btnS1)
                p.Klikni(p.Form.btnP3)
                p.Form.KryptonContextMenuItem2.KryptonCommand.PerformExecute()
                ' The switch to the manager tab is waited for up to 3 seconds rather than expected
                ' at once.
                p.ČekejNa(Function() p.Form.TabControl.SelectedTabPage Is p.Form.TabManager, 3000)
                Assert.Same(p.Form.TabManager, p.Form.TabControl.SelectedTabPage)
                Assert.Equal("Kalkulačka", p.Form.tbNázev.Text)
                ' tbCíl receives the stored Path even though that file is missing.
                Assert.Equal(Path.Combine(Program.Složka, "hry", "chybí.sh"), p.Form.tbCíl.Text)
                Assert.Equal("Štítek Kalkulačka", p.Form.tbPopisek.Text)
            End Sub, příprava:=AddressOf Sekce1)
    End Sub

End Class
