Imports System.IO
Imports Xunit

Public Class AktivaceTests

    ''' <summary>Stored keys, one a line, as raldaTro.act holds them; neither is a key of this program.</summary>
    Private Shared ReadOnly UloženéKlíče As String() = {"1234-5678-9012-3456", "5555-0000-1111-2222"}

    ''' <summary>
    ''' Fills both activation boxes and presses btnOverKlic through p.Klikni, so each test drives
    ''' the same path a user's click takes.
    ''' </summary>
    Private Shared Sub OvěřKlíč(ByVal p As Program, ByVal mail As String, ByVal klíč As String)
        p.Form.tbActOverMail.Text = mail
        p.Form.tbActOverKlic.Text = klíč
        p.Klikni(p.Form.btnOverKlic)
    End Sub

    ''' <summary>
    ''' Runs with a valid-looking mail and a key the program does not accept, and checks the status
    ''' label, the colour 255,128,255 on PanActZadávání, that no message was shown and that no key
    ''' file was created.
    ''' </summary>
    <Fact>
    Public Sub OvěřeníKlíče_ChybnýKlíč_RůžovýPanel()
        Program.Spusť(
            Sub(p)
                p.Stránka(4)
                OvěřKlíč(p, "uzivatel@mail.example", "9876-5432-1098-7654")
                Assert.Equal("Chybný aktivační klíč", p.Form.lblActOverKlice.Text)
                ' ToArgb is compared because Color equality also weighs whether a colour is named,
                ' so only the channel values are checked.
                Assert.Equal(Program.Barva(255, 128, 255).ToArgb(), p.Form.PanActZadávání.StateCommon.Back.Color1.ToArgb())
                Assert.Empty(p.Zprávy)
                Assert.False(File.Exists(Program.Klíče))
            End Sub)
    End Sub

    <Fact>
    Public Sub OvěřeníKlíče_ChybnáDataAUžVloženýKlíč()
        Program.Spusť(
            Sub(p)
                p.Stránka(4)
                ' With mail "a@b" the check stops at the input-data message, and the status label
                ' keeps its waiting text.
                OvěřKlíč(p, "a@b", "1234-5678-9012-3456")
                Assert.Equal({"Chyba ve vstupních datech. Překontrolujte je."}, p.Zprávy)
                Assert.Equal("Čeká se za zadání klíče", p.Form.lblActOverKlice.Text)
                ' The same key with a well-formed mail is found among the stored keys; the file
                ' must still hold exactly the two lines written in příprava, so nothing was added.
                OvěřKlíč(p, "uzivatel@mail.example", "1234-5678-9012-3456")
                Assert.Equal("Aktivační klíč je již vložen", p.Form.lblActOverKlice.Text)
                Assert.Equal(Program.Barva(255, 192, 255).ToArgb(), p.Form.PanActZadávání.StateCommon.Back.Color1.ToArgb())
                Assert.Equal(UloženéKlíče, File.ReadAllLines(Program.Klíče))
            End Sub, příprava:=Sub(p) File.WriteAllLines(Program.Klíče, UloženéKlíče))
    End Sub

    <Fact>
    Public Sub SeznamKlíčů_VypíšeKlíčeAProgramVybraného()
        Program.Spusť(
            Sub(p)
                ' The panAktiv colour is checked before any page change.
                Assert.Equal(Program.Barva(255, 128, 255).ToArgb(), p.Form.panAktiv.StateCommon.Back.Color1.ToArgb())
                p.Stránka(4)
                ' Every line of the key file is listed in file order, including the line
                ' "nesmysl".
                Assert.Equal(UloženéKlíče.Concat({"nesmysl"}), p.Form.KryptonListBox1.Items.Cast(Of String)())
                Assert.Equal("Nebyl vybrán žádný klíč", p.Form.lblAktivovanýProgram.Text)
                p.Form.KryptonListBox1.SelectedIndex = 0
                ' Index 0 is a stored key and index 2 is "nesmysl"; both give the same program
                ' text.
                Assert.Equal("Neznámý program ve verzi 2.8", p.Form.lblAktivovanýProgram.Text)
                p.Form.KryptonListBox1.SelectedIndex = 2
                Assert.Equal("Neznámý program ve verzi 2.8", p.Form.lblAktivovanýProgram.Text)
            End Sub, příprava:=Sub(p) File.WriteAllLines(Program.Klíče, UloženéKlíče.Concat({"nesmysl"})))
    End Sub

    ''' <summary>Every action behind activation, as an unactivated user meets it.</summary>
    <Fact>
    Public Sub UzamčenéAkce_BezAktivace_NicNezmění()
        Program.Spusť(
            Sub(p)
                ' The file is read before any click so that the last checks can prove the file was
                ' not changed.
                Dim obsah As String = File.ReadAllText(Path.Combine(Program.Složka, "data7.ini"))
                Dim f As Gold_EasyStart.Form1 = p.Form
                p.Stránka(1)
                ' Five buttons here, five on page 2 and two on page 3 make the 12 messages
                ' expected below.
                For Each tlačítko As Object In {f.btnS2, f.btnS4, f.btnS6, f.btnS8, f.btnS10}
                    p.Klikni(tlačítko)
                Next
                Assert.Equal("", f.btnP1.Text)
                p.Stránka(2)
                f.tbNázev.Text = "Hra"
                f.lbManUmístění.SelectedItem = "Hra"
                f.lbSekceSmazat.SelectedItem = "Hra"
                f.numSekce.Value = 1
                For Each tlačítko As Object In {f.KryptonButton5, f.KryptonButton6, f.KryptonButton9, f.KryptonButton10, f.KryptonButton16}
                    p.Klikni(tlačítko)
                Next
                p.Stránka(3)
                f.lbJumplistItems.SelectedItem = "Hra"
                p.Klikni(f.KryptonButton12)
                p.Klikni(f.KryptonButton14)
                Assert.Equal(Enumerable.Repeat("Tato akce vyžaduje aktivaci", 12), p.Zprávy)
                Assert.Equal(obsah, File.ReadAllText(Path.Combine(Program.Složka, "data7.ini")))
                ' None of the locked actions may write a jump-list item, enable KryptonButton15 or
                ' create the thumbnails folder.
                Assert.Equal("", p.Ini.ReadString("JumpList", "Item1Name", ""))
                Assert.False(f.KryptonButton15.Enabled)
                Assert.False(Directory.Exists(Path.Combine(Program.Složka, "thumbnails")))
            End Sub,
            příprava:=Sub(p)
                          ' The item "Hra" points to hra.sh and is listed under AllItems and in
                          ' sections 1 and 2 of data7.ini.
                          p.Položka("Hra", Program.Spustitelný("hra.sh"))
                          p.Ini7.Write("AllItems", "ai1", "Hra")
                          p.Ini7.Write("ItemsSection1", "Item1", "Hra")
                          p.Ini7.Write("ItemsSection2", "Item1", "Hra")
                      End Sub)
    End Sub

End Class
