' Stand-in for the VB6 compatibility library's FileListBox.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ' Lists the names of the files in Path that match Pattern (patterns split by ";"), sorted.
    Public Class FileListBox
        Inherits ListBox
        Private folder As String = IO.Directory.GetCurrentDirectory()
        Private patterns As String = "*.*"

        Public Property Path As String
            Get
                Return folder
            End Get
            Set(value As String)
                folder = value
                Refresh()
            End Set
        End Property

        Public Property Pattern As String
            Get
                Return patterns
            End Get
            Set(value As String)
                patterns = value
                Refresh()
            End Set
        End Property

        Public ReadOnly Property FileName As String
            Get
                Return If(SelectedIndex < 0, "", CStr(SelectedItem))
            End Get
        End Property

        ' Reads the folder again.
        Public Overrides Sub Refresh()
            Items.Clear()
            Items.AddRange(patterns.Split(";"c).SelectMany(Function(p) IO.Directory.GetFiles(folder, p.Trim())).Select(Function(f) IO.Path.GetFileName(f)).Distinct().OrderBy(Function(f) f).ToArray())
            MyBase.Refresh()
        End Sub
    End Class

End Namespace
