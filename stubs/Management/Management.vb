' Stand-in for the WMI classes of System.Management, which Mono leaves unimplemented. It answers
' the processor id and the volume serial number from this machine's own files.
Imports System.Collections.Generic
Imports System.IO

Namespace System.Management

    Public Class PropertyData
        Public Property Value As Object
    End Class

    Public Class ManagementObject

        Private ReadOnly _properties As New Dictionary(Of String, PropertyData)

        ''' <summary>
        ''' The path names the WMI class before its first ".", as in Win32_LogicalDisk.DeviceID="C:".
        ''' </summary>
        Public Sub New(ByVal path As String)
            Select Case path.Split("."c)(0)
                Case "Win32_Processor"
                    _properties("ProcessorId") = New PropertyData With {.Value = ProcessorSignature()}
                Case "Win32_LogicalDisk"
                    ' The machine id is fixed when the system is installed, as a volume serial is.
                    Dim machineId As String = File.ReadAllText("/etc/machine-id").Trim()
                    _properties("VolumeSerialNumber") = New PropertyData With {.Value = machineId.Substring(0, 8).ToUpper()}
            End Select
        End Sub

        Public ReadOnly Property Properties(ByVal name As String) As PropertyData
            Get
                Return _properties(name)
            End Get
        End Property

        ''' <summary>
        ''' The processor's signature as CPUID reports it: stepping, model and family, with the
        ''' extended model and family above them, in hexadecimal.
        ''' </summary>
        Private Shared Function ProcessorSignature() As String
            Dim fields As New Dictionary(Of String, Integer)
            For Each line As String In File.ReadLines("/proc/cpuinfo")
                Dim parts() As String = line.Split(":"c)
                Dim name As String = parts(0).Trim()
                If parts.Length = 2 AndAlso (name = "cpu family" Or name = "model" Or name = "stepping") AndAlso Not fields.ContainsKey(name) Then
                    fields(name) = CInt(parts(1).Trim())
                End If
            Next
            Dim family As Integer = fields("cpu family")
            Dim model As Integer = fields("model")
            Dim signature As Integer = fields("stepping") Or ((model And &HF) << 4) Or (Math.Min(family, 15) << 8) Or ((model >> 4) << 16) Or (Math.Max(family - 15, 0) << 20)
            Return signature.ToString("X8")
        End Function

    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementClass

        Private ReadOnly _path As String

        Public Sub New(ByVal path As String)
            _path = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Return New ManagementObjectCollection From {New ManagementObject(_path)}
        End Function

    End Class

End Namespace
