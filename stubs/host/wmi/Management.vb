' Stands in for WMI as reached through System.Management and through COM ("WinMgmts:" monikers, made with
' CreateObject). Answers "SELECT * FROM <class> [WHERE <property> =|<>|!= <value>]" from a plain data file (see
' wmi-data.ini) and carries out the methods the parts call: Win32_Share.Delete and SystemRestore.CreateRestorePoint.
' Only the members the parts use, with the signatures of the .NET Framework's System.Management.
Imports System.Collections.Generic
Imports System.Dynamic
Imports System.IO
Imports System.Linq
Imports System.Text.RegularExpressions

Namespace System.Management

    ''' <summary>The data file: one instance per block, "[class]" then "Property=Value" lines.</summary>
    Friend Module WmiData

        Public Function DataFile() As String
            Dim named As String = Environment.GetEnvironmentVariable("WMI_DATA")
            If Not String.IsNullOrEmpty(named) Then Return named
            Return Path.Combine(Path.GetDirectoryName(GetType(WmiData).Assembly.Location), "wmi-data.ini")
        End Function

        Public Function Load() As List(Of KeyValuePair(Of String, Dictionary(Of String, String)))
            Dim list As New List(Of KeyValuePair(Of String, Dictionary(Of String, String)))
            If Not File.Exists(DataFile()) Then Return list
            For Each rawLine As String In File.ReadAllLines(DataFile())
                Dim line As String = rawLine.Trim()
                If line = "" OrElse line.StartsWith(";") Then Continue For
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    list.Add(New KeyValuePair(Of String, Dictionary(Of String, String))(line.Substring(1, line.Length - 2).Trim(), _
                             New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)))
                ElseIf list.Count > 0 AndAlso line.Contains("=") Then
                    list(list.Count - 1).Value(line.Substring(0, line.IndexOf("="c)).Trim()) = line.Substring(line.IndexOf("="c) + 1).Trim()
                End If
            Next
            Return list
        End Function

        ''' <summary>Removes the first block of the class that holds exactly these properties.</summary>
        Public Function Remove(ByVal className As String, ByVal properties As Dictionary(Of String, String)) As Boolean
            Dim lines As List(Of String) = If(File.Exists(DataFile()), File.ReadAllLines(DataFile()).ToList(), New List(Of String))
            Dim start As Integer = -1
            For i As Integer = 0 To lines.Count
                If i = lines.Count OrElse lines(i).Trim().StartsWith("[") Then
                    If start >= 0 AndAlso lines(start).Trim().Trim("["c, "]"c).Trim().Equals(className, StringComparison.OrdinalIgnoreCase) Then
                        Dim block As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                        For Each line As String In lines.GetRange(start + 1, i - start - 1)
                            If line.Contains("=") AndAlso Not line.Trim().StartsWith(";") Then block(line.Substring(0, line.IndexOf("="c)).Trim()) = line.Substring(line.IndexOf("="c) + 1).Trim()
                        Next
                        If block.Count = properties.Count AndAlso block.All(Function(p) properties.ContainsKey(p.Key) AndAlso properties(p.Key) = p.Value) Then
                            lines.RemoveRange(start, i - start)
                            File.WriteAllLines(DataFile(), lines)
                            Return True
                        End If
                    End If
                    start = i
                End If
            Next
            Return False
        End Function

        Public Sub Add(ByVal className As String, ByVal properties As Dictionary(Of String, String))
            Dim lines As New List(Of String) From {"", "[" & className & "]"}
            lines.AddRange(properties.Select(Function(p) p.Key & "=" & p.Value))
            File.AppendAllLines(DataFile(), lines)
        End Sub

        ''' <summary>The instances a WQL SELECT returns, in file order.</summary>
        Public Function Query(ByVal wql As String) As ManagementObjectCollection
            Dim m As Match = Regex.Match(wql, "^\s*select\s+.+?\s+from\s+(\w+)(?:\s+where\s+(\w+)\s*(=|<>|!=)\s*'?([^']*?)'?\s*)?$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw New ManagementException("Invalid query")
            Dim found As New List(Of ManagementObject)
            For Each instance In Load()
                If Not instance.Key.Equals(m.Groups(1).Value, StringComparison.OrdinalIgnoreCase) Then Continue For
                If m.Groups(2).Success Then
                    Dim value As String = Nothing
                    instance.Value.TryGetValue(m.Groups(2).Value, value)
                    Dim equal As Boolean = String.Equals(If(value, ""), m.Groups(4).Value, StringComparison.OrdinalIgnoreCase)
                    If equal <> (m.Groups(3).Value = "=") Then Continue For
                End If
                found.Add(New ManagementObject(instance.Key, instance.Value))
            Next
            Return New ManagementObjectCollection(found)
        End Function

    End Module

    Public Class ManagementException
        Inherits SystemException
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public MustInherit Class ManagementQuery
        Public Overridable Property QueryString As String
    End Class

    Public Class ObjectQuery
        Inherits ManagementQuery
    End Class

    Public Class WqlObjectQuery
        Inherits ObjectQuery
    End Class

    Public Class SelectQuery
        Inherits WqlObjectQuery
        ''' <summary>A class name becomes "select * from" that class; a query is kept as it is.</summary>
        Public Sub New(ByVal queryOrClassName As String)
            QueryString = If(queryOrClassName.Trim().ToLower().StartsWith("select"), queryOrClassName, "select * from " & queryOrClassName)
        End Sub
    End Class

    Public Class ManagementOptions
    End Class

    Public Class InvokeMethodOptions
        Inherits ManagementOptions
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly queryText As String

        Public Sub New(ByVal queryString As String)
            queryText = queryString
        End Sub

        Public Sub New(ByVal query As ObjectQuery)
            queryText = query.QueryString
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Return WmiData.Query(queryText)
        End Function
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable, IDisposable
        Private ReadOnly items As List(Of ManagementObject)

        Friend Sub New(ByVal found As List(Of ManagementObject))
            items = found
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property

        Public Function GetEnumerator() As ManagementObjectEnumerator
            Return New ManagementObjectEnumerator(items)
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Public Class ManagementObjectEnumerator
            Implements IEnumerator, IDisposable
            Private ReadOnly items As List(Of ManagementObject)
            Private index As Integer = -1

            Friend Sub New(ByVal list As List(Of ManagementObject))
                items = list
            End Sub

            Public ReadOnly Property Current As ManagementBaseObject
                Get
                    Return items(index)
                End Get
            End Property

            Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
                Get
                    Return Current
                End Get
            End Property

            Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
                index += 1
                Return index < items.Count
            End Function

            Public Sub Reset() Implements IEnumerator.Reset
                index = -1
            End Sub

            Public Sub Dispose() Implements IDisposable.Dispose
            End Sub
        End Class
    End Class

    ''' <summary>An instance: its properties by name, also as late-bound members (objItem.ProcessorId).</summary>
    Public Class ManagementBaseObject
        Inherits DynamicObject
        Friend ReadOnly ClassName As String
        Friend ReadOnly Values As Dictionary(Of String, String)

        Friend Sub New(ByVal className As String, ByVal properties As Dictionary(Of String, String))
            Me.ClassName = className
            Values = properties
        End Sub

        ''' <summary>The property's text from the data file; a property the block lacks is "Not found", as for a
        ''' property the class does not have.</summary>
        Default Public Property Item(ByVal propertyName As String) As Object
            Get
                If Not Values.ContainsKey(propertyName) Then Throw New ManagementException("Not found")
                Return Values(propertyName)
            End Get
            Set(ByVal value As Object)
                Values(propertyName) = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Public ReadOnly Property Properties As PropertyDataCollection
            Get
                Return New PropertyDataCollection(Me)
            End Get
        End Property

        Public Overrides Function TryGetMember(ByVal binder As GetMemberBinder, ByRef result As Object) As Boolean
            If Not Values.ContainsKey(binder.Name) Then Return False
            result = Item(binder.Name)
            Return True
        End Function
    End Class

    Public Class PropertyDataCollection
        Private ReadOnly owner As ManagementBaseObject

        Friend Sub New(ByVal instance As ManagementBaseObject)
            owner = instance
        End Sub

        Default Public ReadOnly Property Item(ByVal propertyName As String) As PropertyData
            Get
                Return New PropertyData(propertyName, owner(propertyName))
            End Get
        End Property
    End Class

    Public Class PropertyData
        Private ReadOnly propertyValue As Object
        Private ReadOnly propertyName As String

        Friend Sub New(ByVal name As String, ByVal value As Object)
            propertyName = name
            propertyValue = value
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return propertyName
            End Get
        End Property

        Public ReadOnly Property Value As Object
            Get
                Return propertyValue
            End Get
        End Property
    End Class

    Public Class ManagementObject
        Inherits ManagementBaseObject

        Friend Sub New(ByVal className As String, ByVal properties As Dictionary(Of String, String))
            MyBase.New(className, properties)
        End Sub

        ''' <summary>An instance by its path, "Class='key'" or "Class.Property='key'": the first one with that value.</summary>
        Public Sub New(ByVal path As String)
            MyBase.New(path.Split("."c, "="c)(0), New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase))
            Dim key As String = path.Substring(path.IndexOf("="c) + 1).Trim("'"c, """"c)
            For Each instance In WmiData.Load()
                If instance.Key.Equals(ClassName, StringComparison.OrdinalIgnoreCase) AndAlso _
                   instance.Value.Values.Any(Function(v) v.Equals(key, StringComparison.OrdinalIgnoreCase)) Then
                    For Each p In instance.Value
                        Values(p.Key) = p.Value
                    Next
                    Exit For
                End If
            Next
        End Sub

        ''' <summary>Delete removes the instance from the data file. ReturnValue 0 = success, 8 = not found.</summary>
        Public Function InvokeMethod(ByVal methodName As String, ByVal inParameters As ManagementBaseObject, ByVal options As InvokeMethodOptions) As ManagementBaseObject
            Dim result As Integer = 8
            If methodName.Equals("Delete", StringComparison.OrdinalIgnoreCase) AndAlso WmiData.Remove(ClassName, Values) Then result = 0
            Return New ManagementBaseObject("__PARAMETERS", New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {{"ReturnValue", result.ToString()}})
        End Function
    End Class

    Public Class ManagementClass
        Inherits ManagementObject

        Public Sub New(ByVal path As String)
            MyBase.New(path, New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase))
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Return WmiData.Query("SELECT * FROM " & ClassName)
        End Function
    End Class

    ''' <summary>GetObject("WinMgmts:/root/cimv2"): the WMI service; on Mono reached by CreateObject with this ProgId.</summary>
    <Runtime.InteropServices.ProgId("WinMgmts:/root/cimv2")>
    Public Class SWbemServices
        Public Function ExecQuery(ByVal query As String) As ManagementObjectCollection
            Return WmiData.Query(query)
        End Function
    End Class

    ''' <summary>GetObject("WinMgmts:/root/default:SystemRestore"): a restore point becomes a SystemRestore block.</summary>
    <Runtime.InteropServices.ProgId("WinMgmts:/root/default:SystemRestore")>
    Public Class SystemRestore
        Public Function CreateRestorePoint(ByVal description As String, ByVal restorePointType As Integer, ByVal eventType As Integer) As Integer
            WmiData.Add("SystemRestore", New Dictionary(Of String, String) From {{"Description", description}, {"RestorePointType", restorePointType.ToString()}, {"EventType", eventType.ToString()}})
            Return 0
        End Function
    End Class

End Namespace
