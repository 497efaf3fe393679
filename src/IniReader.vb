Imports System.IO

Namespace workIni

    ''' <summary>
    ''' Reads and writes one INI file ([section] and key=value lines). Every call goes to the file
    ''' itself, so several readers of the same file always see each other's changes.
    ''' </summary>
    Public Class IniReader

        Private ReadOnly soubor As String

        Public Sub New(ByVal file As String)
            soubor = file
        End Sub

        ''' <summary>
        ''' Every call reads the whole file again. The result is the text after the first "=",
        ''' trimmed, so "Opac = 80" gives "80". A missing file, section or key gives defVal, but a
        ''' key with nothing after "=" gives an empty string.
        ''' </summary>
        Public Function ReadString(ByVal section As String, ByVal key As String, ByVal defVal As String) As String
            Dim řádky As List(Of String) = Načíst()
            Dim i As Integer = NajdiKlíč(řádky, section, key)
            If i < 0 Then Return defVal
            Return řádky(i).Substring(řádky(i).IndexOf("="c) + 1).Trim()
        End Function

        ''' <summary>
        ''' Any text that Integer.TryParse rejects, such as "80%" or an empty value, falls back to
        ''' defVal.
        ''' </summary>
        Public Function ReadInteger(ByVal section As String, ByVal key As String, ByVal defVal As Integer) As Integer
            Dim hodnota As Integer
            If Integer.TryParse(ReadString(section, key, ""), hodnota) Then Return hodnota
            Return defVal
        End Function

        ''' <summary>
        ''' Boolean.TryParse accepts only "True" or "False", in any case. Values like "1" or "yes"
        ''' give defVal.
        ''' </summary>
        Public Function ReadBoolean(ByVal section As String, ByVal key As String, ByVal defVal As Boolean) As Boolean
            Dim hodnota As Boolean
            If Boolean.TryParse(ReadString(section, key, ""), hodnota) Then Return hodnota
            Return defVal
        End Function

        ''' <summary>
        ''' An existing line is replaced where it stands, using the key as spelled in this call.
        ''' Otherwise the line goes at the end of its section, or a new section is added at the end
        ''' of the file.
        ''' </summary>
        Public Sub Write(ByVal section As String, ByVal key As String, ByVal value As Object)
            Dim řádky As List(Of String) = Načíst()
            Dim i As Integer = NajdiKlíč(řádky, section, key)
            Dim řádek As String = key & "=" & CStr(value)
            If i >= 0 Then
                řádky(i) = řádek
            Else
                Dim s As Integer = NajdiSekci(řádky, section)
                If s < 0 Then
                    řádky.Add("[" & section & "]")
                    řádky.Add(řádek)
                Else
                    ' The new key goes after the section's last line.
                    Dim konec As Integer = s + 1
                    ' Blank lines inside the section are passed over, so the new key lands just
                    ' before the next header.
                    While konec < řádky.Count AndAlso Not řádky(konec).Trim().StartsWith("[")
                        konec += 1
                    End While
                    řádky.Insert(konec, řádek)
                End If
            End If
            ' Each Write rewrites the whole file and creates it if it is missing.
            File.WriteAllLines(soubor, řádky)
        End Sub

        ''' <summary>
        ''' Only the first matching line in the section is removed. If the key is not found, the
        ''' file is left untouched.
        ''' </summary>
        Public Sub DeleteKey(ByVal section As String, ByVal key As String)
            Dim řádky As List(Of String) = Načíst()
            Dim i As Integer = NajdiKlíč(řádky, section, key)
            If i >= 0 Then
                řádky.RemoveAt(i)
                File.WriteAllLines(soubor, řádky)
            End If
        End Sub

        Public Function GetSectionNames() As String()
            ' "[General]" gives "General". A section that appears twice is listed twice.
            Return Načíst().Where(Function(r) r.Trim().StartsWith("[")).Select(Function(r) r.Trim().Trim("["c, "]"c)).ToArray()
        End Function

        Private Function Načíst() As List(Of String)
            ' A missing file reads as empty, so every read returns its default until the first
            ' Write.
            If Not File.Exists(soubor) Then Return New List(Of String)
            Return New List(Of String)(File.ReadAllLines(soubor))
        End Function

        Private Function NajdiSekci(ByVal řádky As List(Of String), ByVal section As String) As Integer
            ' Only spaces outside the brackets are ignored, so "[ General ]" does not match
            ' "General". The first match wins.
            Return řádky.FindIndex(Function(r) String.Equals(r.Trim(), "[" & section & "]", StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>
        ''' The index of the key's line within the section, or -1. Names compare without case.
        ''' </summary>
        Private Function NajdiKlíč(ByVal řádky As List(Of String), ByVal section As String, ByVal key As String) As Integer
            Dim s As Integer = NajdiSekci(řádky, section)
            If s < 0 Then Return -1
            For i As Integer = s + 1 To řádky.Count - 1
                Dim r As String = řádky(i).Trim()
                If r.StartsWith("[") Then Exit For
                Dim rovná As Integer = r.IndexOf("="c)
                ' Lines without "=" or starting with "=" are skipped.
                If rovná > 0 AndAlso String.Equals(r.Substring(0, rovná).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

    End Class

End Namespace
