' Produces a machine-specific license key from hardware identifiers read through WMI.
' GetHardwareKey calls the disk and processor lookups, each of which takes only the first instance
' returned. GetLiKey hashes the resulting string with SHA-256 and shortens the digest to a
' fixed-length code.
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text

Public Class LicenseGenerator
    ' 获取硬件信息用于生成许可证密钥
    Public Function GetHardwareKey() As String
        ' 获取硬盘序列号和CPU ID等硬件信息
        Dim hdSerial As String = GetHardDiskSerialNumber()
        Dim cpuId As String = GetCpuId()

        ' 组合硬件信息生成密钥
        Dim key As String = cpuId + cpuId

        Return key
    End Function

    ' 获取硬盘序列号
    Private Function GetHardDiskSerialNumber() As String
        ' Stays empty when the query fails or finds no drive; a failure also shows a message box
        ' but does not stop the caller.
        Dim serialNumber As String = String.Empty

        Try
            Dim searcher As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_DiskDrive")

            For Each disk As ManagementObject In searcher.Get()
                serialNumber = disk("SerialNumber").ToString().Trim()
                Exit For ' 只获取第一个硬盘的序列号
            Next
        Catch ex As Exception
            MsgBox("Error retrieving hard disk serial number: " & ex.Message)
        End Try

        Return serialNumber
    End Function

    ' 获取CPU ID
    Private Function GetCpuId() As String
        ' Uses the same empty-string fallback as the disk lookup when WMI fails or returns no
        ' processor.
        Dim cpuId As String = String.Empty

        Try
            Dim searcher As New ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")

            For Each cpu As ManagementObject In searcher.Get()
                cpuId = cpu("ProcessorId").ToString().Trim()
                Exit For ' 只获取第一个CPU的ID
            Next
        Catch ex As Exception
            MsgBox("Error retrieving CPU ID: " & ex.Message)
        End Try

        Return cpuId
    End Function

    Public Function GetLiKey() As String
        Dim key As String = GetHardwareKey()

        Using sha256Hash As SHA256 = SHA256.Create()
            Dim bytes As Byte() = sha256Hash.ComputeHash(Encoding.UTF8.GetBytes(key))
            ' The 32-byte digest becomes 64 uppercase hex characters once the hyphens are removed,
            ' and the first 16 of them (8 bytes) form the key.
            key = BitConverter.ToString(bytes).Replace("-", "").Substring(0, 16) ' 取前16位作为密钥
        End Using

        Return key
    End Function
End Class
