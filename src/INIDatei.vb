Imports System.IO
Imports System.Text

''' <summary>
''' Liest und schreibt die Einstellungsdatei (TS-Viewer-Desktop.ini) selbst: [Sektion]-Zeilen und
''' Schlüssel=Wert-Zeilen, Sektionen und Schlüssel ohne Unterschied von Groß- und Kleinschreibung.
''' </summary>
Public Class INIDatei

    Public Property Pfad As String

    ''' <summary>
    ''' Gibt den gespeicherten Wert zurück, höchstens Größe - 1 Zeichen, oder den Standardwert, wenn
    ''' Datei, Sektion oder Schlüssel fehlen.
    ''' </summary>
    Public Function WertLesen(ByVal Sektion As String, ByVal Schlüssel As String, ByVal Standardwert As String, ByVal Größe As Integer) As String
        Dim zeilen As List(Of String) = Zeilen_laden()
        Dim index As Integer = Schlüssel_suchen(zeilen, Sektion, Schlüssel)
        Dim wert As String = Standardwert
        If index >= 0 Then wert = zeilen(index).Substring(zeilen(index).IndexOf("=") + 1).Trim
        If wert.Length > Größe - 1 Then wert = wert.Substring(0, Math.Max(Größe - 1, 0))
        Return wert
    End Function

    ''' <summary>
    ''' Legt Datei, Sektion oder Schlüssel bei Bedarf an und ersetzt einen vorhandenen Wert an seiner
    ''' Stelle.
    ''' </summary>
    Public Sub WertSchreiben(ByVal Sektion As String, ByVal Schlüssel As String, ByVal Wert As String)
        Dim zeilen As List(Of String) = Zeilen_laden()
        Dim index As Integer = Schlüssel_suchen(zeilen, Sektion, Schlüssel)
        If index >= 0 Then
            zeilen(index) = Schlüssel & "=" & Wert
        Else
            Dim ende As Integer = Sektion_ende(zeilen, Sektion)
            If ende < 0 Then
                zeilen.Add("[" & Sektion & "]")
                ende = zeilen.Count
            End If
            zeilen.Insert(ende, Schlüssel & "=" & Wert)
        End If
        File.WriteAllLines(Pfad, zeilen, Encoding.Default)
    End Sub

    Public Sub SchlüsselLöschen(ByVal Sektion As String, ByVal Schlüssel As String)
        Dim zeilen As List(Of String) = Zeilen_laden()
        Dim index As Integer = Schlüssel_suchen(zeilen, Sektion, Schlüssel)
        If index >= 0 Then
            zeilen.RemoveAt(index)
            File.WriteAllLines(Pfad, zeilen, Encoding.Default)
        End If
    End Sub

    Private Function Zeilen_laden() As List(Of String)
        If Not File.Exists(Pfad) Then Return New List(Of String)
        Return New List(Of String)(File.ReadAllLines(Pfad, Encoding.Default))
    End Function

    ' Index der Zeile nach dem letzten Eintrag der Sektion, oder -1, wenn es die Sektion nicht gibt.
    Private Function Sektion_ende(ByVal zeilen As List(Of String), ByVal Sektion As String) As Integer
        Dim ende As Integer = -1
        For i As Integer = 0 To zeilen.Count - 1
            Dim zeile As String = zeilen(i).Trim
            If zeile.StartsWith("[") Then
                If ende >= 0 Then Exit For
                If String.Equals(zeile.Trim("["c, "]"c).Trim, Sektion, StringComparison.OrdinalIgnoreCase) Then ende = i + 1
            ElseIf ende >= 0 And zeile.Length > 0 Then
                ende = i + 1
            End If
        Next
        Return ende
    End Function

    Private Function Schlüssel_suchen(ByVal zeilen As List(Of String), ByVal Sektion As String, ByVal Schlüssel As String) As Integer
        Dim in_sektion As Boolean = False
        For i As Integer = 0 To zeilen.Count - 1
            Dim zeile As String = zeilen(i).Trim
            If zeile.StartsWith("[") Then
                in_sektion = String.Equals(zeile.Trim("["c, "]"c).Trim, Sektion, StringComparison.OrdinalIgnoreCase)
            ElseIf in_sektion And zeile.Contains("=") Then
                If String.Equals(zeile.Substring(0, zeile.IndexOf("=")).Trim, Schlüssel, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

End Class
