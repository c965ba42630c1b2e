' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility.VB6), which this
' machine does not have: the control arrays, the file list box and GetItemString that the forms call.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ''' <summary>A VB6 control array: members are joined by SetIndex and raise Click with themselves as sender.</summary>
    Public Class ControlArray(Of T As Component)
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly members As New Dictionary(Of Short, T)
        Public Event Click As EventHandler

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal item As T, ByVal index As Short)
            members(index) = item
            Dim control = TryCast(item, Control)
            If control IsNot Nothing Then AddHandler control.Click, AddressOf OnMemberClick
            Dim menuItem = TryCast(item, ToolStripItem)
            If menuItem IsNot Nothing Then AddHandler menuItem.Click, AddressOf OnMemberClick
        End Sub

        Public Function GetIndex(ByVal item As T) As Short
            For Each pair In members
                If pair.Value Is item Then Return pair.Key
            Next
            Return -1
        End Function

        Default Public ReadOnly Property Item(ByVal index As Short) As T
            Get
                Return members(index)
            End Get
        End Property

        Private Sub OnMemberClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits ControlArray(Of Label)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class ToolStripMenuItemArray
        Inherits ControlArray(Of ToolStripMenuItem)
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    ''' <summary>Lists the files of Path (the current folder when empty) whose names match Pattern, ignoring case, by name.</summary>
    Public Class FileListBox
        Inherits ListBox
        Private folder As String = ""
        Private filePattern As String = "*.*"

        Public Property Path() As String
            Get
                Return folder
            End Get
            Set(ByVal value As String)
                folder = value
                Refresh()
            End Set
        End Property

        Public Property Pattern() As String
            Get
                Return filePattern
            End Get
            Set(ByVal value As String)
                filePattern = value
                Refresh()
            End Set
        End Property

        Public Overrides Sub Refresh()
            Dim names As New List(Of String)
            Dim where As String = If(folder = "", IO.Directory.GetCurrentDirectory(), folder)
            For Each file As String In IO.Directory.GetFiles(where)
                Dim name As String = IO.Path.GetFileName(file)
                ' Each name is matched against the single Pattern with Like, ignoring case, and
                ' every file GetFiles returns is listed. The real FileListBox also takes several
                ' patterns joined by semicolons and leaves hidden and system files out by default;
                ' this stub does neither.
                If UCase(name) Like UCase(filePattern) Then names.Add(name)
            Next
            names.Sort(StringComparer.OrdinalIgnoreCase)
            Items.Clear()
            Items.AddRange(names.ToArray())
            MyBase.Refresh()
        End Sub
    End Class

    Public Module Support
        Public Function GetItemString(ByVal list As ListBox, ByVal index As Integer) As String
            Return list.GetItemText(list.Items(index))
        End Function
    End Module

End Namespace
