' Stand-in for the commercial licence component (ClsIxrovelRegister) that the add-in uses to
' read this computer's id and check its registration. It computes a real id from this machine
' and never accepts a registration: CekRegister always reports "not registered".
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Text

Namespace Ixrovel

    Public Enum JenisAktifitas
        AcGetHardware
        AcCekRegister
    End Enum

    Public Class MyEventArgs
        Inherits EventArgs

        Public Property IsError As Boolean
        Public Property Jenis As JenisAktifitas
        Public Property Output As String = ""
        Public Property ErrorMsg As String = ""
    End Class

    Public Class ClsIxrovelRegister

        Public Property NamaPT As String = ""
        Public Property Email As String = ""
        Public Property NamaAplikasi As String = ""
        Public Property Pengacak As String = ""
        Public Property IsiPlus As String = ""

        ' Raised synchronously on the caller's thread.
        Public Event Log(sender As Object, e As MyEventArgs)

        Public Sub GetHardwareID()
            RaiseEvent Log(Me, New MyEventArgs With {
                .IsError = False, .Jenis = JenisAktifitas.AcGetHardware, .Output = MachineId()})
        End Sub

        Public Sub CekRegister()
            RaiseEvent Log(Me, New MyEventArgs With {
                .IsError = True, .Jenis = JenisAktifitas.AcCekRegister,
                .ErrorMsg = "Not registered: no licence is accepted on this computer"})
        End Sub

        ' Hash of the machine name plus /etc/machine-id (or the first non-loopback MAC address),
        ' shown as four groups of four hex digits.
        Private Shared Function MachineId() As String
            Dim source As String = Environment.MachineName & "|" & MachineSecret()
            Dim hash As Byte()
            Using sha As SHA256 = SHA256.Create()
                hash = sha.ComputeHash(Encoding.UTF8.GetBytes(source))
            End Using
            Dim hex As String = BitConverter.ToString(hash, 0, 8).Replace("-", "")
            Return String.Join("-", hex.Substring(0, 4), hex.Substring(4, 4), hex.Substring(8, 4), hex.Substring(12, 4))
        End Function

        Private Shared Function MachineSecret() As String
            Try
                If IO.File.Exists("/etc/machine-id") Then
                    Dim id As String = IO.File.ReadAllText("/etc/machine-id").Trim()
                    If id <> "" Then Return id
                End If
            Catch ex As Exception
            End Try
            Try
                For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                    If nic.NetworkInterfaceType = NetworkInterfaceType.Loopback Then Continue For
                    Dim mac As String = nic.GetPhysicalAddress().ToString()
                    If mac <> "" AndAlso mac.Trim("0"c) <> "" Then Return mac
                Next
            Catch ex As Exception
            End Try
            Return ""
        End Function
    End Class

End Namespace
