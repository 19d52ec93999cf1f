' Working replacement for the VB6 compatibility library's FileListBox (not in Mono, not on NuGet):
' a ListBox of the names of the files in Path that match Pattern, in name order.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits ListBox

        Private folder As String
        Private filePattern As String = "*.*"

        Public Property Path As String
            Get
                Return folder
            End Get
            Set(ByVal value As String)
                folder = value
                Refresh()
            End Set
        End Property

        Public Property Pattern As String
            Get
                Return filePattern
            End Get
            Set(ByVal value As String)
                filePattern = value
                Refresh()
            End Set
        End Property

        ''' <summary>
        ''' Reads the folder again, so that the list shows files saved or deleted since.
        ''' </summary>
        Public Overrides Sub Refresh()
            Items.Clear()
            If folder <> "" AndAlso System.IO.Directory.Exists(folder) Then
                Dim names As New System.Collections.Generic.List(Of String)
                For Each file As String In System.IO.Directory.GetFiles(folder, filePattern)
                    names.Add(System.IO.Path.GetFileName(file))
                Next
                names.Sort()
                Items.AddRange(names.ToArray())
            End If
            MyBase.Refresh()
        End Sub

    End Class

End Namespace
