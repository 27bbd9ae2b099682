' Stand-in for WMI (System.Management): Mono's own ManagementObjectSearcher throws
' NotImplementedException. Only the members that Get_WMI uses, answering its six classes from this
' Linux machine (/etc/os-release, the host name, /proc, /sys/class/dmi where readable); a fact that
' cannot be read is "".
Imports System.IO

Namespace Global.System.Management

    Public Class ObjectQuery
        Public Property QueryString As String = ""
    End Class

    Public Class ManagementObject
        Private ReadOnly facts As Dictionary(Of String, String)

        Friend Sub New(ByVal facts As Dictionary(Of String, String))
            Me.facts = facts
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Dim value As String = Nothing
                ' A property name that is not among the facts gives "" here, whereas
                ' System.Management throws a ManagementException.
                If facts.TryGetValue(propertyName, value) Then Return value
                Return ""
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)
    End Class

    Public Class ManagementObjectSearcher
        Public ReadOnly Property Query As New ObjectQuery

        ''' <summary>Answers "SELECT * FROM class" with one object of that class, none for another class.</summary>
        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ManagementObjectCollection
            ' Only the last word of the query is read, and it is taken as the class name. Unlike
            ' WMI, a selected property list is ignored, and a query ending in a WHERE clause finds
            ' nothing.
            Dim words() As String = Query.QueryString.Trim().Split(" "c)
            Dim facts As Dictionary(Of String, String) = ClassFacts(words(words.Length - 1))
            ' At most one object comes back per class, whereas WMI returns one per instance, such
            ' as each disk or each processor.
            If facts IsNot Nothing Then found.Add(New ManagementObject(facts))
            Return found
        End Function

        Private Shared Function ClassFacts(ByVal className As String) As Dictionary(Of String, String)
            Dim facts As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Select Case className.ToLowerInvariant()
                Case "win32_operatingsystem"
                    facts("csname") = Environment.MachineName
                    facts("caption") = KeyValue("/etc/os-release", "PRETTY_NAME", "=").Trim(""""c)
                    facts("serialnumber") = ReadFact("/etc/machine-id")
                    facts("installdate") = ""
                    facts("systemdirectory") = ""
                    facts("windowsdirectory") = ""
                Case "win32_logicaldisk"
                    facts("size") = New DriveInfo("/").TotalSize.ToString()
                    facts("volumeserialnumber") = ""
                Case "win32_processor"
                    facts("name") = KeyValue("/proc/cpuinfo", "model name", ":")
                    facts("ProcessorId") = ""
                Case "win32_baseboard"
                    facts("Product") = ReadFact("/sys/class/dmi/id/board_name")
                    facts("Version") = ReadFact("/sys/class/dmi/id/board_version")
                Case "win32_computersystemproduct"
                    facts("IdentifyingNumber") = ReadFact("/sys/class/dmi/id/product_serial")
                    facts("UUID") = ReadFact("/sys/class/dmi/id/product_uuid")
                Case "win32_computersystem"
                    facts("manufacturer") = ReadFact("/sys/class/dmi/id/sys_vendor")
                    facts("model") = ReadFact("/sys/class/dmi/id/product_name")
                    Dim kiloBytes As String = KeyValue("/proc/meminfo", "MemTotal", ":").Replace("kB", "").Trim()
                    facts("TotalPhysicalMemory") = If(kiloBytes = "", "", (CLng(kiloBytes) * 1024).ToString())
                Case Else
                    Return Nothing
            End Select
            Return facts
        End Function

        ''' <summary>The first line of a file, trimmed; "" when it cannot be read.</summary>
        Private Shared Function ReadFact(ByVal path As String) As String
            Try
                Return File.ReadAllText(path).Split(ControlChars.Lf)(0).Trim()
            Catch ex As Exception
                Return ""
            End Try
        End Function

        ''' <summary>The value of the first "key separator value" line of a file; "" when there is none.</summary>
        Private Shared Function KeyValue(ByVal path As String, ByVal key As String, ByVal separator As String) As String
            Try
                For Each line As String In File.ReadAllLines(path)
                    Dim at As Integer = line.IndexOf(separator)
                    If at > 0 AndAlso line.Substring(0, at).Trim() = key Then Return line.Substring(at + 1).Trim()
                Next
            Catch ex As Exception
            End Try
            Return ""
        End Function
    End Class

End Namespace
