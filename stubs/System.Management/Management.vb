' Stand-in for System.Management (WMI): Mono's ManagementObjectSearcher.Get throws. The serial
' devices of this machine are the entries named COM<n> in the current directory (links to a tty),
' each an entity named "USB Serial Device (COM<n>)"; a query's "Name like '...'" is applied as WQL
' applies it.
Imports System.Text
Imports System.Text.RegularExpressions

Namespace System.Management

    Public Class ObjectQuery
        Public Property QueryString As String = ""
    End Class

    Public Class ManagementObjectSearcher
        Public ReadOnly Property Query As New ObjectQuery

        Public Function [Get]() As ManagementObjectCollection
            Dim found As New ManagementObjectCollection
            Dim namePattern As Regex = LikePattern(Query.QueryString)
            Dim names As New List(Of String)
            For Each path As String In IO.Directory.GetFileSystemEntries(".", "COM*")
                Dim port As String = IO.Path.GetFileName(path)
                If Regex.IsMatch(port, "^COM\d+$") Then names.Add(port)
            Next
            names.Sort(StringComparer.Ordinal)
            For Each port As String In names
                Dim device As New ManagementObject("USB Serial Device (" & port & ")")
                If namePattern Is Nothing OrElse namePattern.IsMatch(device.Item("Name")) Then found.Add(device)
            Next
            Return found
        End Function

        ''' <summary>The query's "Name like '...'" as a regular expression; Nothing where it has none.</summary>
        Private Shared Function LikePattern(wql As String) As Regex
            Dim m As Match = Regex.Match(wql, "\bName\s+like\s+'((?:\\.|[^'\\])*)'", RegexOptions.IgnoreCase)
            If Not m.Success Then Return Nothing
            Dim re As New StringBuilder("^")
            Dim text As String = m.Groups(1).Value
            Dim i As Integer = 0
            While i < text.Length
                Dim c As Char = text(i)
                If c = "\"c AndAlso i + 1 < text.Length Then
                    i += 1
                    re.Append(Regex.Escape(text(i)))
                ElseIf c = "%"c Then
                    re.Append(".*")
                ElseIf c = "_"c Then
                    re.Append(".")
                Else
                    re.Append(Regex.Escape(c))
                End If
                i += 1
            End While
            Return New Regex(re.Append("$").ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits ObjectModel.Collection(Of ManagementObject)
    End Class

    Public Class ManagementObject
        Private ReadOnly deviceName As String

        Friend Sub New(name As String)
            deviceName = name
        End Sub

        ''' <summary>Name and Caption are alike; other properties are Nothing.</summary>
        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                If propertyName = "Name" OrElse propertyName = "Caption" Then Return deviceName
                Return Nothing
            End Get
        End Property
    End Class
End Namespace
