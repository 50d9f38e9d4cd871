Imports System.IO

''' <summary>
''' Reads and writes one INI file of [section] headers and key=value lines, in UTF-8. Section and
''' key names match without regard to case, as in Windows INI files.
''' </summary>
Public Class IniFiles

    Private DosyaYolu As String

    Public Sub New(ByVal Yol As String)
        DosyaYolu = Yol
    End Sub

    ''' <summary>
    ''' Returns the value of the key in [Bolum], or Varsayilan when the file, the section or the
    ''' key is missing.
    ''' </summary>
    Public Function Getir(ByVal Bolum As String, ByVal Anahtar As String, ByVal Varsayilan As String) As String
        If Not File.Exists(DosyaYolu) Then Return Varsayilan
        Dim Satirlar() As String = File.ReadAllLines(DosyaYolu)
        Dim Sira As Integer = AnahtarSirasi(Satirlar, Bolum, Anahtar, Nothing)
        If Sira < 0 Then Return Varsayilan
        Return Satirlar(Sira).Substring(Satirlar(Sira).IndexOf("=") + 1).Trim()
    End Function

    ''' <summary>
    ''' Sets the key in [Bolum] and keeps every other line as it is. A missing key is added at the
    ''' end of its section, a missing section at the end of the file, and a missing file is made.
    ''' </summary>
    Public Sub Yaz(ByVal Bolum As String, ByVal Anahtar As String, ByVal Deger As String)
        Dim Satirlar As New List(Of String)
        If File.Exists(DosyaYolu) Then Satirlar.AddRange(File.ReadAllLines(DosyaYolu))
        Dim BolumSonu As Integer
        Dim Sira As Integer = AnahtarSirasi(Satirlar, Bolum, Anahtar, BolumSonu)
        If Sira >= 0 Then
            Satirlar(Sira) = Anahtar & "=" & Deger
        Else
            If BolumSonu < 0 Then
                Satirlar.Add("[" & Bolum & "]")
                BolumSonu = Satirlar.Count
            End If
            Satirlar.Insert(BolumSonu, Anahtar & "=" & Deger)
        End If
        File.WriteAllLines(DosyaYolu, Satirlar)
    End Sub

    ''' <summary>
    ''' Returns the line index of the key in [Bolum], or -1. BolumSonu gets the index after the
    ''' section's last non-blank line, or -1 when the section is missing.
    ''' </summary>
    Private Function AnahtarSirasi(ByVal Satirlar As IList(Of String), ByVal Bolum As String, ByVal Anahtar As String, ByRef BolumSonu As Integer) As Integer
        Dim Mevcut As String = Nothing
        BolumSonu = -1
        For i As Integer = 0 To Satirlar.Count - 1
            Dim Satir As String = Satirlar(i).Trim()
            If Satir.StartsWith("[") AndAlso Satir.EndsWith("]") Then
                Mevcut = Satir.Substring(1, Satir.Length - 2).Trim()
                If String.Equals(Mevcut, Bolum, StringComparison.OrdinalIgnoreCase) Then BolumSonu = i + 1
            ElseIf String.Equals(Mevcut, Bolum, StringComparison.OrdinalIgnoreCase) AndAlso Satir <> "" Then
                BolumSonu = i + 1
                Dim Esittir As Integer = Satir.IndexOf("=")
                If Esittir > 0 AndAlso String.Equals(Satir.Substring(0, Esittir).Trim(), Anahtar, StringComparison.OrdinalIgnoreCase) Then Return i
            End If
        Next
        Return -1
    End Function

End Class
