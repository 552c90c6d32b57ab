Imports System.IO
Imports System.Text

Namespace workIni

    ''' <summary>
    ''' Reads and writes an INI file in UTF-8, as Windows' profile functions do: section and key
    ''' names compare without regard to case, a missing file reads as empty, and a write keeps the
    ''' file's other sections and keys in their order.
    ''' </summary>
    Public Class IniReader
        ''' <summary>
        ''' The lock is shared by every instance. All file access through this class is therefore
        ''' serialized within the process, even by separate objects that point at the same path.
        ''' </summary>
        Private Shared ReadOnly zámek As New Object
        Private ReadOnly soubor As String

        ''' <summary>
        ''' Only the path is stored; the file is not touched until the first read or write.
        ''' </summary>
        Public Sub New(ByVal path As String)
            soubor = path
        End Sub

        ''' <summary>
        ''' Each call rereads the whole file. The value is the text after the first '=', trimmed, so
        ''' "Opac = 80" yields "80" and a value that itself contains '=' is kept intact.
        ''' </summary>
        Public Function ReadString(ByVal section As String, ByVal key As String, Optional ByVal [default] As String = "") As String
            SyncLock zámek
                Dim řádky As List(Of String) = Načti()
                Dim i As Integer = NajdiKlíč(řádky, NajdiSekci(řádky, section), key)
                If i < 0 Then Return [default]
                Return řádky(i).Substring(řádky(i).IndexOf("="c) + 1).Trim()
            End SyncLock
        End Function

        Public Function ReadInteger(ByVal section As String, ByVal key As String, ByVal [default] As Integer) As Integer
            Dim číslo As Integer
            ' Empty or non-numeric text, such as "80%", returns the default.
            If Integer.TryParse(ReadString(section, key, ""), číslo) Then Return číslo
            Return [default]
        End Function

        Public Sub Write(ByVal section As String, ByVal key As String, ByVal value As Object)
            SyncLock zámek
                Dim řádky As List(Of String) = Načti()
                ' The value passes through Convert.ToString, so Booleans are written as "True" or
                ' "False".
                Dim řádek As String = key & "=" & Convert.ToString(value)
                Dim s As Integer = NajdiSekci(řádky, section)
                ' A missing section is appended at the end of the file, followed by the key.
                If s < 0 Then
                    řádky.Add("[" & section & "]")
                    řádky.Add(řádek)
                Else
                    ' An existing key is replaced in place. Otherwise the key is inserted before
                    ' the next header, so any trailing blank lines of the section end up above it.
                    Dim i As Integer = NajdiKlíč(řádky, s, key)
                    If i >= 0 Then
                        řádky(i) = řádek
                    Else
                        řádky.Insert(KonecSekce(řádky, s), řádek)
                    End If
                End If
                Ulož(řádky)
            End SyncLock
        End Sub

        Public Sub DeleteKey(ByVal section As String, ByVal key As String)
            SyncLock zámek
                Dim řádky As List(Of String) = Načti()
                Dim i As Integer = NajdiKlíč(řádky, NajdiSekci(řádky, section), key)
                ' A missing section or key writes nothing.
                If i < 0 Then Return
                řádky.RemoveAt(i)
                Ulož(řádky)
            End SyncLock
        End Sub

        Public Sub DeleteSection(ByVal section As String)
            SyncLock zámek
                Dim řádky As List(Of String) = Načti()
                Dim s As Integer = NajdiSekci(řádky, section)
                If s < 0 Then Return
                řádky.RemoveRange(s, KonecSekce(řádky, s) - s)
                Ulož(řádky)
            End SyncLock
        End Sub

        Private Function Načti() As List(Of String)
            ' A missing file reads as an empty list, and the first Write creates it.
            If Not File.Exists(soubor) Then Return New List(Of String)
            Return New List(Of String)(File.ReadAllLines(soubor, Encoding.UTF8))
        End Function

        Private Sub Ulož(ByVal řádky As List(Of String))
            ' Writes UTF-8 without a byte-order mark. Reading with Encoding.UTF8 still skips a
            ' mark if one is present.
            File.WriteAllLines(soubor, řádky, New UTF8Encoding(False))
        End Sub

        ''' <summary>The index of the section's header line, or -1.</summary>
        Private Shared Function NajdiSekci(ByVal řádky As List(Of String), ByVal section As String) As Integer
            Dim hlavička As String = "[" & section & "]"
            Return řádky.FindIndex(Function(r) String.Equals(r.Trim(), hlavička, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>The index of the line after the section's last line.</summary>
        Private Shared Function KonecSekce(ByVal řádky As List(Of String), ByVal s As Integer) As Integer
            Dim i As Integer = s + 1
            ' A section ends at the next line that starts with '[' after leading whitespace, or at
            ' the end of the file.
            Do While i < řádky.Count AndAlso Not řádky(i).TrimStart().StartsWith("[")
                i += 1
            Loop
            Return i
        End Function

        ''' <summary>The index of the key's line in the section starting at s, or -1.</summary>
        Private Shared Function NajdiKlíč(ByVal řádky As List(Of String), ByVal s As Integer, ByVal key As String) As Integer
            If s < 0 Then Return -1
            For i As Integer = s + 1 To KonecSekce(řádky, s) - 1
                ' Lines with no '=' or starting with '=' are skipped. For duplicate keys, the
                ' first occurrence wins.
                Dim rovná As Integer = řádky(i).IndexOf("="c)
                If rovná > 0 AndAlso String.Equals(řádky(i).Substring(0, rovná).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function
    End Class

End Namespace
