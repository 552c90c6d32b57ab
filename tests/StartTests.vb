Imports System.IO
Imports Xunit

Public Class StartTests

    <Fact>
    Public Sub Start_ObnovíOknoAPočítáSpuštění()
        Program.Spusť(
            Sub(p)
                Assert.Equal({"Domů", "Procházení", "Manažer položek", "Možnosti položek", "Aktivace", "Nastavení", "O programu"},
                             Enumerable.Range(0, 7).Select(Function(i) p.Form.TabControl.TabPages(i).Text).ToArray())
                Assert.Equal(New Drawing.Point(100, 120), p.Form.Location)
                Assert.Equal("5", p.Form.lblStatSumStart.Text)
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

End Class
