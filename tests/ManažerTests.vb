Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class ManažerTests

    ''' <summary>
    ''' Sets the name and target from the arguments and fixed texts for label, message and long
    ''' description, which the save test later expects back from data7.ini.
    ''' </summary>
    Private Shared Sub Vyplň(ByVal p As Program, ByVal název As String, ByVal cíl As String)
        p.Form.tbNázev.Text = název
        p.Form.tbCíl.Text = cíl
        p.Form.tbPopisek.Text = "Akční"
        p.Form.tbZpráva.Text = "Zapněte gamepad"
        p.Form.tbDlouhýPopis.Text = "Dlouhý popis"
    End Sub

    <Fact>
    Public Sub Uložit_ZapíšePoložkuAZkopírujeZástupce()
        Program.Spusť(
            Sub(p)
                ' The target is a .lnk pointing at an existing script; the save is expected to
                ' copy that shortcut into the shortcut folder and store the copy, not the
                ' original, as Path.
                Dim zástupce As String = Program.Zástupce("hra.lnk", Program.Spustitelný("hra.sh"))
                p.Stránka(2)
                Vyplň(p, "Nová hra", zástupce)
                p.Form.tbObrázek1.Text = Program.Obrázek("nová1.png", 30, 20)
                p.Klikni(p.Form.KryptonButton7)
                Dim kopie As String = Path.Combine(Program.Složka, "shortcut", "hra.lnk")
                Assert.Equal({"Položka uložena; nezapomeňte položku umístit na konkrétní pozici"}, p.Zprávy)
                Assert.True(File.Exists(kopie))
                ' The expected value joins the folder and "shortcut\hra.lnk" with a literal "/"
                ' rather than Path.Combine, so the stored Path must contain exactly that mix of
                ' separators.
                Assert.Equal(Program.Složka & "/shortcut\hra.lnk", p.Ini7.ReadString("Nová hra", "Path"))
                Assert.Equal(Path.Combine(Program.Složka, "hry", "nová1.png"), p.Ini7.ReadString("Nová hra", "Image1"))
                Assert.Equal("Akční", p.Ini7.ReadString("Nová hra", "Label"))
                Assert.Equal("Zapněte gamepad", p.Ini7.ReadString("Nová hra", "Message"))
                Assert.Equal("Dlouhý popis", p.Ini7.ReadString("Nová hra", "Description"))
                ' The preparation already holds ai1 ("Stará"), so the new name is expected in the
                ' next slot, ai2.
                Assert.Equal("Nová hra", p.Ini7.ReadString("AllItems", "ai2"))
                Assert.Equal({"Nová hra", "Stará"}, p.Form.lbEditorÚprava.Items.Cast(Of String)().ToArray())
                Assert.Equal("Nová hra", p.Form.lbManUmístění.SelectedItem)
                ' Stat items in set.ini must read 2 after the save, matching the two AllItems
                ' entries.
                Assert.Equal(2, p.Ini.ReadInteger("Stat", "items", 0))
            End Sub,
            příprava:=Sub(p) p.Ini7.Write("AllItems", "ai1", "Stará"))
    End Sub

    ''' <summary>The save's input checks, a second save of one name keeps one AllItems entry, and a
    ''' name that the list shows trimmed still saves.</summary>
    <Fact>
    Public Sub Uložit_KontrolaVstupuABezDuplicit()
        Program.Spusť(
            Sub(p)
                Dim cíl As String = Program.Spustitelný("hra.sh")
                p.Stránka(2)
                ' The target "není.sh" is never created, so this first save is refused with the
                ' input error.
                Vyplň(p, "Hra", Path.Combine(Program.Složka, "hry", "není.sh"))
                p.Klikni(p.Form.KryptonButton7)
                Vyplň(p, "Hra", cíl)
                p.Form.tbObrázek2.Text = Program.Obrázek("obr.png", 5, 5)
                ' The picture exists when its path is typed, so the box keeps the path; deleting
                ' it afterwards leaves the refusal to the save's own check.
                File.Delete(p.Form.tbObrázek2.Text)
                p.Klikni(p.Form.KryptonButton7)
                Assert.Equal({"Některé ze vstupních údajů nejsou správné", "Některé ze vstupních údajů nejsou správné"}, p.Zprávy)
                ' Both refusals must leave data7.ini absent, since Spusť deleted it and this test
                ' has no preparation that writes it.
                Assert.False(File.Exists(Path.Combine(Program.Složka, "data7.ini")))
                p.Form.tbObrázek2.Text = ""
                p.Klikni(p.Form.KryptonButton7)
                p.Form.tbPopisek.Text = "Změněný"
                p.Klikni(p.Form.KryptonButton7)
                Assert.Equal("Hra", p.Ini7.ReadString("AllItems", "ai1"))
                Assert.Equal("", p.Ini7.ReadString("AllItems", "ai2"))
                Assert.Equal("Změněný", p.Ini7.ReadString("Hra", "Label"))
                Assert.Equal(cíl, p.Ini7.ReadString("Hra", "Path"))
                ' The target is a plain script rather than a .lnk, so no shortcut copy is made and
                ' the shortcut folder, removed by Spusť, must not reappear.
                Assert.False(Directory.Exists(Path.Combine(Program.Složka, "shortcut")))
                Vyplň(p, "Hra ", cíl)
                p.Klikni(p.Form.KryptonButton7)
                ' Only the last message is checked, because Zprávy still holds the two refusals
                ' and the earlier success messages.
                Assert.Equal("Položka uložena; nezapomeňte položku umístit na konkrétní pozici", p.Zprávy.Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub Editor_VýběrPřetaženíNáhledAEnter()
        Program.Spusť(
            Sub(p)
                Dim f As Gold_EasyStart.Form1 = p.Form
                p.Stránka(2)
                ' Selecting a name fills the editor boxes from that item's section, which Položka
                ' wrote in the preparation with "Štítek " before the name as label.
                f.lbEditorÚprava.SelectedItem = "Hra"
                Assert.Equal("Hra", f.tbNázev.Text)
                Assert.Equal("Štítek Hra", f.tbPopisek.Text)
                Assert.Equal(353, f.tbCíl.Width)
                Dim obrázek As String = Program.Obrázek("pretazeny.png", 40, 30)
                ' The drag data carries two file names under the "FileNameW" format; only the
                ' first is expected to land in the box.
                p.Vyvolej(f.tbObrázek1, "OnDragDrop", New DragEventArgs(New DataObject("FileNameW", New String() {obrázek, "druhý"}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
                Assert.Equal(obrázek, f.tbObrázek1.Text)
                ' Compared by size because Obrázek makes pictures that differ only in their
                ' dimensions.
                Assert.Equal(New Drawing.Size(40, 30), f.pbTest.Image.Size)
                f.tbObrázek2.Text = Path.Combine(Program.Složka, "hry", "není.png")
                ' Setting a path to a missing file is expected to clear both the box and the
                ' preview and to raise the invalid-picture message.
                Assert.Equal("", f.tbObrázek2.Text)
                Assert.Null(f.pbTest.Image)
                ' Enter in the long description is expected to warn and the following A key not
                ' to, so Zprávy ends with exactly one warning.
                p.Vyvolej(f.tbDlouhýPopis, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                p.Vyvolej(f.tbDlouhýPopis, "OnKeyDown", New KeyEventArgs(Keys.A))
                Assert.Equal({"Neplatný obrázek", "Popis rozdělený klávesou Enter se nezobrazuje celý"}, p.Zprávy)
            End Sub,
            příprava:=Sub(p)
                          p.Položka("Hra", Program.Zástupce("hra.lnk", Path.Combine(Program.Složka, "hry", "není.sh")))
                          p.Ini7.Write("AllItems", "ai1", "Hra")
                      End Sub)
    End Sub

    <Fact>
    Public Sub Umístění_PřipojíPoložkuNaPozici()
        Program.Spusť(
            Sub(p)
                Dim f As Gold_EasyStart.Form1 = p.Form
                p.Stránka(2)
                ' Clicked before any item is chosen in lbManUmístění, so it refuses and writes
                ' nothing.
                p.Klikni(f.KryptonButton8)
                f.lbManUmístění.SelectedItem = "Hra"
                f.numSekce.Value = 3
                f.numPoložka.Value = 2
                p.Klikni(f.KryptonButton8)
                Assert.Equal({"Nevybrali jste žádnou položku na umístění", "Položka umístěna na zvolenou pozici"}, p.Zprávy)
                Assert.Equal("Hra", p.Ini7.ReadString("ItemsSection3", "Item2"))
                ' The preview numbers slots from 1 and shows "-" for empty ones; StartsWith is
                ' used because further slots follow.
                Assert.StartsWith("Náhled zvolené sekce" & vbNewLine & "1: Tetris" & vbNewLine & "2: Hra" & vbNewLine & "3: -", f.lblNáhledSekce.Text)
            End Sub,
            příprava:=Sub(p)
                          p.Ini7.Write("AllItems", "ai1", "Hra")
                          p.Ini7.Write("ItemsSection3", "Item1", "Tetris")
                      End Sub)
    End Sub

    <Fact>
    Public Sub JumpList_UvolněníPoziceZapíšeSeznam()
        Dim výstup As New StringWriter()
        Dim původní As TextWriter = Console.Out
        ' The program prints the jump list to standard output, so it is captured here and restored
        ' in Finally even when Spusť throws.
        Console.SetOut(výstup)
        Try
            Program.Spusť(
                Sub(p)
                    p.Stránka(3)
                    Assert.Equal({"Hra"}, p.Form.lbJumplistItems.Items.Cast(Of String)().ToArray())
                    p.Form.numUmístění.Value = 2
                    p.Klikni(p.Form.KryptonButton13)
                    Assert.Equal("", p.Ini.ReadString("JumpList", "Item2Name", ""))
                    Assert.StartsWith("Náhled položek JumListu:" & vbNewLine & "1: Hra" & vbNewLine & "2: -" & vbNewLine & "3: -", p.Form.lblJumpNáhled.Text)
                    ' Freeing the slot already removed its key from set.ini, yet the status label
                    ' still reports unsaved changes.
                    Assert.Equal("Stav nastavení: Neuložené změny", p.Form.KryptonLabel24.Text)
                End Sub,
                příprava:=Sub(p)
                              p.Položka("Hra", Program.Spustitelný("hra.sh"))
                              p.Ini7.Write("AllItems", "ai1", "Hra")
                              p.Ini.Write("JumpList", "Item1Name", "Hra")
                              p.Ini.Write("JumpList", "Item2Name", "Hra")
                          End Sub)
        Finally
            Console.SetOut(původní)
        End Try
        Dim seznam As String = výstup.ToString()
        Assert.Contains("[Připojené položky]", seznam)
        ' Each printed entry is name, launcher path and the quoted name as argument, separated by
        ' " | "; the launcher path joins the folder and "GesQRun.exe" with a literal "//".
        Assert.Contains("  Hra | " & Program.Složka & "//GesQRun.exe | ""Hra""", seznam)
        ' Splitting on "GesQRun.exe" and subtracting one counts its occurrences; had the freed
        ' duplicate still been listed there would be two, giving three pieces.
        Assert.Equal(1, seznam.Split(New String() {"GesQRun.exe"}, StringSplitOptions.None).Length - 1)
    End Sub

    <Fact>
    Public Sub HledáníObrázku_Nápověda()
        Program.Spusť(
            Sub(p)
                p.Stránka(2)
                p.Klikni(p.Form.KryptonButton17)
                Assert.Single(p.Zprávy)
                Assert.StartsWith("-> Vyberte položku ", p.Zprávy(0))
            End Sub)
    End Sub

End Class
