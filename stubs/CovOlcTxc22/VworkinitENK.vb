' Stand-in for the maker's own library CovOlcTxc22 (no package serves it): only the members that
' the program calls, written from its callers.
Imports System
Imports System.IO

Namespace CovOlcTxc22
    Public Class VworkinitENK
        ''' <summary>True when the program's folder can be written (a probe file is written and deleted).</summary>
        Public Function CheckRutaWrite() As Boolean
            Try
                Dim probe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "~wrprobe.tmp")
                File.WriteAllText(probe, "x")
                File.Delete(probe)
                Return True
            Catch
                Return False
            End Try
        End Function

        ''' <summary>A decimal number stable for this machine: taken from its machine id (or its name where there is none).</summary>
        Public Function GetDDsrn() As String
            Dim source As String = Environment.MachineName
            For Each f As String In {"/etc/machine-id", "/var/lib/dbus/machine-id"}
                If File.Exists(f) Then source = File.ReadAllText(f).Trim() : Exit For
            Next
            Dim h As Byte() = Security.Cryptography.SHA256.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(source))
            Return BitConverter.ToUInt32(h, 0).ToString()
        End Function

        ''' <summary>Removes this library's local activation profile of the product; this stand-in keeps none,
        ''' the program's own licence files stay with ParamOnlyDordaBex.</summary>
        Public Sub Kim_ProfileAfter(producto As String, a As Integer, b As Integer)
        End Sub
    End Class
End Namespace
