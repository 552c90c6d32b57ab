Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Gold_EasyStart
Imports Gold_EasyStart.workIni

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program's Form1 as the program does, in the program's own folder (the test output
''' folder), with fresh data files; answers the message boxes it opens with their first button
''' and records their texts.
''' </summary>
Public Class Program
    ''' <summary>
    ''' The folder of the assembly holding Form1; the data files and the hry, shortcut and
    ''' thumbnails folders the tests touch are all under it.
    ''' </summary>
    Public Shared ReadOnly Složka As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    ''' <summary>
    ''' A file in the system folder that Spusť deletes before and after each test.
    ''' </summary>
    Public Shared ReadOnly Klíče As String = Environment.GetFolderPath(Environment.SpecialFolder.System) & "\raldaTro.act"
    Public Form As Form1
    Public ReadOnly Zprávy As New List(Of String)
    Public ReadOnly Ini As New IniReader(Path.Combine(Složka, "set.ini"))
    ''' <summary>
    ''' Both readers point at files Spusť deletes first, so a test starts without set.ini and
    ''' data7.ini unless its preparation writes them.
    ''' </summary>
    Public ReadOnly Ini7 As New IniReader(Path.Combine(Složka, "data7.ini"))

    ''' <summary>
    ''' The tests' one UI thread: Windows Forms under Mono marshals a worker's completion to the
    ''' thread that created the first control, so every form of the run lives on this thread.
    ''' </summary>
    Private Shared ReadOnly Úlohy As BlockingCollection(Of Action) = UIVlákno()

    ''' <summary>
    ''' A single STA thread drains the queue, running each action to the end before the next; the
    ''' queue is never completed, so IsBackground is what lets the process exit.
    ''' </summary>
    Private Shared Function UIVlákno() As BlockingCollection(Of Action)
        Dim fronta As New BlockingCollection(Of Action)
        Dim vlákno As New Thread(Sub()
                                     For Each úloha As Action In fronta.GetConsumingEnumerable()
                                         úloha()
                                     Next
                                 End Sub) With {.IsBackground = True}
        ' The apartment state must be set before Start; Windows Forms features such as drag and
        ' drop need STA.
        vlákno.SetApartmentState(ApartmentState.STA)
        vlákno.Start()
        Return fronta
    End Function

    ''' <summary>Clears the program's data files, then runs the test on the UI thread.</summary>
    Public Shared Sub Spusť(ByVal test As Action(Of Program), Optional ByVal argumenty As String() = Nothing, Optional ByVal příprava As Action(Of Program) = Nothing, Optional ByVal čekatNaOkno As Boolean = True)
        For Each soubor As String In {"set.ini", "data7.ini", "dwn.txt", "dwn"}
            File.Delete(Path.Combine(Složka, soubor))
        Next
        For Each adresář As String In {"shortcut", "thumbnails", "hry"}
            If Directory.Exists(Path.Combine(Složka, adresář)) Then Directory.Delete(Path.Combine(Složka, adresář), True)
        Next
        ' hry is recreated empty because Spustitelný, Obrázek and Zástupce write into it.
        Directory.CreateDirectory(Path.Combine(Složka, "hry"))
        File.Delete(Klíče)
        Dim chyba As Exception = Nothing
        ' Anything thrown on the UI thread is caught into chyba and handed back once hotovo is
        ' set; otherwise it would end that thread's loop instead of failing the test.
        Dim hotovo As New ManualResetEventSlim()
        Úlohy.Add(Sub()
                      Try
                          Dim p As New Program
                          p.Běh(test, If(argumenty, {}), příprava, čekatNaOkno)
                      Catch ex As Exception
                          chyba = ex
                      End Try
                      hotovo.Set()
                  End Sub)
        ' A test still running after two minutes fails here; its action still holds the UI thread,
        ' so later tests queue behind it.
        If Not hotovo.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the test did not end")
        File.Delete(Klíče)
        If chyba IsNot Nothing Then Throw New Exception(chyba.Message, chyba)
    End Sub

    Private Sub Běh(ByVal test As Action(Of Program), ByVal argumenty As String(), ByVal příprava As Action(Of Program), ByVal čekatNaOkno As Boolean)
        Dim aplikace As Object = Gold_EasyStart.My.MyProject.Application
        ' Writes the non-public InternalCommandLine of the application object, so Form1 sees
        ' argumenty as its command line, an empty array when none are given.
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(aplikace, New ObjectModel.ReadOnlyCollection(Of String)(argumenty))
        ' The timer ticks on the UI thread every 50 ms, also while a modal message box runs its
        ' own loop, and answers any box it finds.
        Dim hlídač As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler hlídač.Tick, AddressOf OdpovězZprávě
        hlídač.Start()
        ' The preparation runs before Form1 is created, so whatever the form reads while starting
        ' already sees the prepared files.
        If příprava IsNot Nothing Then příprava(Me)
        Form = New Form1()
        Try
            Form.Show()
            Čekej(300)
            ' After a fixed 300 ms pause, waits up to 10 seconds for the form to become enabled; a
            ' timeout is not an error.
            If čekatNaOkno Then ČekejNa(Function() Form.Enabled, 10000)
            test(Me)
        Finally
            hlídač.Stop()
            ' A test that starts an item may already have closed the form.
            If Not Form.IsDisposed Then Form.Dispose()
        End Try
    End Sub

    Private Sub OdpovězZprávě(ByVal sender As Object, ByVal e As EventArgs)
        ' ToList takes a snapshot, since clicking a button closes the box and changes OpenForms
        ' during the loop.
        For Each okno As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If okno.GetType().Name <> "MessageBoxForm" OrElse Not okno.Visible Then Continue For
            Zprávy.Add(CStr(Pole(okno, "msgbox_text")))
            Dim tlačítka As Button() = Pole(okno, "buttons")
            ' Boxes are recognised by the type name MessageBoxForm, their text and buttons read
            ' from its non-public fields, and the first non-null button is clicked.
            tlačítka.First(Function(b) b IsNot Nothing).PerformClick()
        Next
    End Sub

    Private Shared Function Pole(ByVal objekt As Object, ByVal název As String) As Object
        ' GetField returns Nothing for an unknown name, so a wrong name ends in a
        ' NullReferenceException.
        Return objekt.GetType().GetField(název, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(objekt)
    End Function

    ''' <summary>Raises a control's own event as a user's action does (OnClick, OnKeyDown...).</summary>
    Public Sub Vyvolej(ByVal ovládací As Object, ByVal metoda As String, ByVal argument As EventArgs, Optional ByVal čekat As Integer = 100)
        ' The method is looked up by name with the argument's runtime type as parameter type, for
        ' example OnDragDrop with DragEventArgs.
        ovládací.GetType().GetMethod(metoda, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {argument.GetType()}, Nothing).Invoke(ovládací, {argument})
        If čekat > 0 Then Čekej(čekat)
    End Sub

    Public Sub Klikni(ByVal ovládací As Object)
        ' After the click, waits up to 5 seconds for the three background workers to go idle; a
        ' timeout passes silently and the assertions decide.
        Vyvolej(ovládací, "OnClick", EventArgs.Empty)
        ČekejNa(Function() Not (Form.bwLoadPicture.IsBusy OrElse Form.bgLoadIconItems.IsBusy OrElse Form.Tab01Discovery.IsBusy), 5000)
    End Sub

    Public Sub Stránka(ByVal index As Integer)
        ' Switching tabs may start Tab01Discovery, so a short pause is followed by a wait for it
        ' to finish.
        Form.TabControl.SelectedTabPageIndex = index
        Čekej(100)
        ČekejNa(Function() Not Form.Tab01Discovery.IsBusy, 5000)
    End Sub

    ''' <summary>
    ''' Everything runs on the UI thread, so waiting must pump messages for the form, timers and
    ''' workers' completions to run; the body runs at least once, even for 0 ms.
    ''' </summary>
    Public Sub Čekej(ByVal ms As Integer)
        Dim konec As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < konec
    End Sub

    Public Sub ČekejNa(ByVal podmínka As Func(Of Boolean), ByVal ms As Integer)
        Dim konec As Date = Now.AddMilliseconds(ms)
        ' The condition is checked before each 20 ms pump, and the loop ends silently at the
        ' deadline.
        Do Until podmínka() OrElse Now > konec
            Čekej(20)
        Loop
    End Sub

    Public Function ČekejNaSoubor(ByVal cesta As String) As Boolean
        ČekejNa(Function() File.Exists(cesta), 5000)
        ' Returns the final check, so a timeout gives False.
        Return File.Exists(cesta)
    End Function

    ''' <summary>An item in data7.ini as the item editor writes it.</summary>
    Public Sub Položka(ByVal název As String, ByVal cesta As String, Optional ByVal zpráva As String = "", Optional ByVal obrázek1 As String = "", Optional ByVal obrázek2 As String = "")
        ' Description and label derive from the name, so "Hra" gives "Popis Hra" and "Štítek Hra",
        ' which tests assert.
        Ini7.Write(název, "Path", cesta)
        Ini7.Write(název, "Image1", obrázek1)
        Ini7.Write(název, "Image2", obrázek2)
        Ini7.Write(název, "Description", "Popis " & název)
        Ini7.Write(název, "Label", "Štítek " & název)
        Ini7.Write(název, "Message", zpráva)
    End Sub

    ''' <summary>A program the item can start: it leaves a mark file beside itself.</summary>
    Public Shared Function Spustitelný(ByVal jméno As String) As String
        Dim cesta As String = Path.Combine(Složka, "hry", jméno)
        ' A shell script that creates cesta plus ".spuštěno" when run; chmod makes it executable
        ' so the item can start it.
        File.WriteAllText(cesta, "#!/bin/sh" & vbLf & "touch '" & cesta & ".spuštěno'" & vbLf)
        Process.Start("chmod", "+x '" & cesta & "'").WaitForExit()
        Return cesta
    End Function

    ''' <summary>A picture file of the given size.</summary>
    Public Shared Function Obrázek(ByVal jméno As String, ByVal šířka As Integer, ByVal výška As Integer) As String
        Dim cesta As String = Path.Combine(Složka, "hry", jméno)
        Using bmp As New Drawing.Bitmap(šířka, výška)
            bmp.Save(cesta, Drawing.Imaging.ImageFormat.Png)
        End Using
        Return cesta
    End Function

    ''' <summary>A small Shell Link file whose LinkInfo local base path is the target.</summary>
    Public Shared Function Zástupce(ByVal jméno As String, ByVal cíl As String) As String
        Dim cesta As String = Path.Combine(Složka, "hry", jméno)
        ' The target path followed by two NUL characters in Text.Encoding.Default: the first ends
        ' the base path, the second serves as an empty suffix.
        Dim základ As Byte() = Text.Encoding.Default.GetBytes(cíl & ChrW(0) & ChrW(0))
        Using w As New BinaryWriter(File.Create(cesta))
            ' Header: size 0x4C, 16 zero bytes, flags 2 marking LinkInfo present, then zeros; New
            ' Byte(n) has n + 1 elements, so 4 + 16 + 4 + 52 = 76 = 0x4C bytes.
            w.Write(&H4C) : w.Write(New Byte(15) {}) : w.Write(2) : w.Write(New Byte(&H4C - 24 - 1) {})
            ' LinkInfo: seven 4-byte fields make 0x1C bytes, so the base path starts right after
            ' at offset 0x1C; a 12-byte základ gives size 40 and suffix offset 39, the second NUL.
            w.Write(&H1C + základ.Length) : w.Write(&H1C) : w.Write(1) : w.Write(0) : w.Write(&H1C) : w.Write(0) : w.Write(&H1C + základ.Length - 1)
            w.Write(základ)
        End Using
        Return cesta
    End Function

    Public Shared Function Barva(ByVal r As Integer, ByVal g As Integer, ByVal b As Integer) As Drawing.Color
        Return Drawing.Color.FromArgb(r, g, b)
    End Function
End Class
