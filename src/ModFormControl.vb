''' <summary>
''' Checks whether a key code belongs to one fixed set of digit, separator, editing and arrow-key
''' codes.
''' </summary>
Module ModFormControl

    Public Function ApaAngka(KeyAscii As Integer, Optional BolehKoma As Boolean = False) As Boolean

        On Error Resume Next

        ' Accepts codes 8, 9, 12, 37–40, 44, 46, 48–57, 59, 188 and 190, whatever BolehKoma is;
        ' any other returns False.
        Select Case KeyAscii
            ' biarkan yang()
            Case 8, 9, 12, 37, 38, 39, 40, 44, 46, 48, 49
                ApaAngka = True
            ' Select Case runs only the first matching branch, and 46 and 44 are already taken
            ' above, so only the semicolon (59) reaches this branch.
            Case Asc("."), Asc(","), Asc(";")
                ApaAngka = True
            Case 50, 51, 52, 53, 54, 55, 56, 57, 188, 190
                ApaAngka = True
            Case Else
                ApaAngka = False
        End Select

    End Function

End Module
