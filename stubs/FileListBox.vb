' Stand-in for Microsoft.VisualBasic.Compatibility.VB6.FileListBox from the VB6 compatibility
' library, which is not to be had here. A ListBox that lists the names of the files in its folder
' (Path) that match its Pattern; only the members that the player calls.
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6
    Public Class FileListBox
        Inherits ListBox

        Private _path As String = String.Empty
        Private _pattern As String = "*.*"

        Public Property Path() As String
            Get
                Return _path
            End Get
            Set(ByVal value As String)
                _path = value
                Refresh()
            End Set
        End Property

        ' One or more wildcard patterns separated by ";", matched without regard to case.
        Public Property Pattern() As String
            Get
                Return _pattern
            End Get
            Set(ByVal value As String)
                _pattern = value
                Refresh()
            End Set
        End Property

        ' Reads the folder again.
        Public Overrides Sub Refresh()
            Items.Clear()
            If _path <> String.Empty AndAlso Directory.Exists(_path) Then
                Dim patterns As New List(Of Regex)
                For Each part As String In _pattern.Split(";"c)
                    patterns.Add(New Regex("^" & Regex.Escape(part.Trim()).Replace("\*", ".*").Replace("\?", ".") & "$", RegexOptions.IgnoreCase))
                Next
                Dim names As New List(Of String)
                For Each file As FileInfo In New DirectoryInfo(_path).GetFiles()
                    If (file.Attributes And FileAttributes.Hidden) = 0 AndAlso patterns.Exists(Function(p) p.IsMatch(file.Name)) Then names.Add(file.Name)
                Next
                names.Sort(StringComparer.OrdinalIgnoreCase)
                Items.AddRange(names.ToArray())
            End If
            MyBase.Refresh()
        End Sub
    End Class
End Namespace
