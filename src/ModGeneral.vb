' String helpers for boolean text, trimming, cutting out text between markers and building arrays.
Imports Microsoft.VisualBasic

Module ModGeneral
    ''' <summary>
    ''' "True", or any string CBool reads as true, gives "-1", and anything else gives "0". Or
    ''' evaluates CBool every time, so unreadable text such as "abc" raises an exception.
    ''' </summary>
    Public Function JadiNolMinSatu(ByVal Dt As String) As String
        If Dt = "True" Or CBool(Dt) Then
            JadiNolMinSatu = "-1"
        Else
            JadiNolMinSatu = "0"
        End If
    End Function
    Public Function FixDepanBelakang(ByVal data As String)

        On Error Resume Next
        ' Only spaces are stripped, not tabs; an all-space string ends up empty.
        Do While Left(data, 1) = " "
            data = Right(data, Len(data) - 1)
        Loop
        Do While Right(data, 1) = " "
            data = Left(data, Len(data) - 1)
        Loop
        FixDepanBelakang = data

    End Function
    Public Function FixDepanBelakangEnter(ByVal data As String)
        On Error Resume Next
        ' Only vbCr is stripped, so a trailing vbLf stays.
        Do While Left(data, 1) = "" & vbCr & ""
            data = Right(data, Len(data) - 1)
        Loop
        Do While Right(data, 1) = "" & vbCr & ""
            data = Left(data, Len(data) - 1)
        Loop
        FixDepanBelakangEnter = data
    End Function
    Public Function AmbilAntara(ByVal InputText As String, ByVal starttext As String, ByVal endtext As String)
        Dim xmlStartPos As Long, xmlEndPos As Long
        ' The search is case-insensitive, and "Error" comes back when a marker is missing or
        ' nothing lies between them. Example: "<a>xy</a>" with "<a>" and "</a>" gives start 4 and
        ' end 6, which yields "xy".
        xmlStartPos = InStr(1, InputText, starttext, vbTextCompare) + Len(starttext)
        xmlEndPos = InStr(xmlStartPos, InputText, endtext, vbTextCompare)
        If xmlStartPos >= 1 + Len(starttext) And xmlEndPos > xmlStartPos Then
            AmbilAntara = Mid$(InputText, xmlStartPos, xmlEndPos - xmlStartPos)
        Else
            AmbilAntara = "Error"
        End If
    End Function
    Public Function AmbilAntara2(ByVal Str As String, ByVal strStart As String, ByVal strEnd As String, Optional ByVal st As Long = 0) As String()
        Dim arrStr() As String = Nothing, tempStr As String
        Dim nextSearch As Object, j As Integer
        Dim isDone As Boolean = True
        nextSearch = InStr(st + 1, Str, strStart, CompareMethod.Text)
        If nextSearch > 0 Then
            Do While isDone
                ' The capture starts one character after the end of strStart. An empty capture, or
                ' no later strStart, ends the loop, and no match at all returns Nothing.
                Dim ini As Integer = nextSearch + Len(strStart) + 1
                Dim akhir As Integer = InStr(ini, Str, strEnd, CompareMethod.Text)
                If akhir > 0 And akhir > ini Then
                    tempStr = Mid(Str, ini, akhir - ini)
                    ReDim Preserve arrStr(j)
                    arrStr(j) = tempStr
                    j = j + 1
                    nextSearch = InStr(akhir + Len(strEnd), Str, strStart, CompareMethod.Text)
                    If nextSearch < ini Then isDone = False
                Else
                    isDone = False
                End If
            Loop
        End If
        Return arrStr
    End Function
    ''' <summary>
    ''' Gives its arguments as an array, as the Array function of VB6 did.
    ''' </summary>
    Public Function Array(ByVal ParamArray Isi() As Object) As Object
        Return Isi
    End Function

End Module
