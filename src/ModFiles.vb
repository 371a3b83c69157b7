' Reads and writes string values in one INI file through the Windows profile API, using the shared
' INIFileName for every call, so it must be set first. Both wrappers show exceptions in a message
' box and return an empty string instead of throwing. Two helpers test a path and open it through
' the shell.
Imports System.Text
Module ModFiles

    Public INIFileName As String

    Private Declare Function GetPrivateProfileString _
      Lib "kernel32.dll" Alias "GetPrivateProfileStringA" _
    (ByVal lpApplicationName As String, _
     ByVal lpKeyName As String, _
     ByVal lpDefault As String, _
     ByVal lpReturnedString As StringBuilder, _
     ByVal nSize As Integer, _
     ByVal lpFileName As String) As Integer

    Private Declare Function WritePrivateProfileString _
    Lib "kernel32.dll" Alias "WritePrivateProfileStringA" _
    (ByVal lpApplicationName As String, _
     ByVal lpKeyName As String, _
     ByVal lpString As String, _
     ByVal lpFileName As String) As Integer

    Private Declare Function GetPrivateProfileInt _
     Lib "kernel32.dll" Alias "GetPrivateProfileIntA" _
   (ByVal lpApplicationName As String, _
    ByVal lpKeyName As String, _
    ByVal nDefault As Integer, _
    ByVal lpFileName As String) As Integer

    Private Declare Function FlushPrivateProfileString _
   Lib "kernel32.dll" Alias "WritePrivateProfileStringA" _
 (ByVal lpApplicationName As Integer, _
  ByVal lpKeyName As Integer, _
  ByVal lpString As Integer, _
  ByVal lpFileName As String) As Integer


    Public Function GetINIString(Sect As String, Keyname As String, Optional NilaiDefault As String = "") As String
        ' Values longer than 255 characters come back truncated to the buffer's capacity.
        Dim Buff As New StringBuilder(256)
        Dim Kembali As String = ""
        Dim SizeReturnString As Integer

        Try
            SizeReturnString = GetPrivateProfileString(Sect, Keyname, NilaiDefault, Buff, Buff.Capacity, INIFileName)
            ' The count excludes the terminating null, and a missing key yields NilaiDefault, so
            ' zero means the value and the default were both empty.
            If SizeReturnString > 0 Then
                Kembali = Left(Buff.ToString(), SizeReturnString)
            End If
        Catch ex As Exception
            MsgBox("GetINIString : " & ex.Message)
        End Try
        Return Kembali
    End Function

    Public Function WriteINI(Sect As String, Keyname As String, Wstr As String) As String
        Dim isError As Long
        Dim Kembali As String = ""

        Try
            ' A nonzero result means success, so writing an empty Wstr returns the same empty
            ' string as a failure.
            isError = WritePrivateProfileString(Sect, Keyname, Wstr, INIFileName)
            If isError <> 0 Then
                Kembali = Wstr
            End If
        Catch ex As Exception
            MsgBox("WriteINI : " & ex.Message, vbInformation, NamaAplikasi)
        End Try
        Return Kembali
    End Function


    Public Function FileDirExist(strPath As String) As Boolean
        ' Without attribute flags Dir matches files only, so a folder path gives False.
        If Dir(strPath) <> "" Then
            FileDirExist = True
        Else
            FileDirExist = False
        End If
    End Function

    Public Sub OpenUrl(StrUrl As String)
        Dim SURL As String = StrUrl
        ' Process.Start on a bare string goes through the shell, opening a URL or file in its
        ' default program.
        Process.Start(SURL)
    End Sub

End Module
