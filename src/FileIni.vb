''' <summary>
''' Reads an INI file into memory: [Section] lines, Key=Value lines, ';' comment lines and blank
''' lines. Section and key names are compared without regard to case, as Windows does, and names
''' and values are trimmed. A key that appears twice keeps the value read last.
''' </summary>
Public Class FileIni
    Private Bagian As New System.Collections.Generic.Dictionary(Of String, System.Collections.Generic.Dictionary(Of String, String))(System.StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Reads NamaFile. With Gabung False what was loaded before is dropped first; with Gabung True
    ''' the file's keys are added to it. Lines before the first section are ignored.
    ''' </summary>
    Public Sub Load(ByVal NamaFile As String, ByVal Gabung As Boolean)
        Dim Isi As System.Collections.Generic.Dictionary(Of String, String) = Nothing
        Dim Nama As String
        Dim P As Integer

        If Not Gabung Then Bagian.Clear()
        For Each Baris As String In System.IO.File.ReadAllLines(NamaFile)
            Baris = Baris.Trim()
            If Baris.Length = 0 OrElse Baris.StartsWith(";") Then Continue For
            If Baris.StartsWith("[") AndAlso Baris.EndsWith("]") Then
                Nama = Baris.Substring(1, Baris.Length - 2).Trim()
                If Not Bagian.TryGetValue(Nama, Isi) Then
                    Isi = New System.Collections.Generic.Dictionary(Of String, String)(System.StringComparer.OrdinalIgnoreCase)
                    Bagian.Add(Nama, Isi)
                End If
            Else
                P = Baris.IndexOf("=")
                If P > 0 AndAlso Isi IsNot Nothing Then
                    Isi(Baris.Substring(0, P).Trim()) = Baris.Substring(P + 1).Trim()
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the value of Kunci in section NamaBagian, or NilaiDefault when either is missing.
    ''' </summary>
    Public Function GetKeyValue(ByVal NamaBagian As String, ByVal Kunci As String, ByVal NilaiDefault As String) As String
        Dim Isi As System.Collections.Generic.Dictionary(Of String, String) = Nothing
        Dim Nilai As String = Nothing

        If Bagian.TryGetValue(NamaBagian, Isi) AndAlso Isi.TryGetValue(Kunci, Nilai) Then
            Return Nilai
        End If
        Return NilaiDefault
    End Function
End Class
