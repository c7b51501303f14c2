' Stands in for the freeware TreeListView control (namespace System.Windows.Forms; not served by any registry).
' A column header over a tree of checkable rows. With CheckBoxesTypes.Recursive checking a row checks the rows under
' it, and a row with children reads as checked while at least one child is checked.
Namespace System.Windows.Forms

    Public Enum CheckBoxesTypes
        None
        Simple
        Recursive
    End Enum

    Public Class TreeListView
        Inherits Panel

        Private ReadOnly m_Header As New Label
        Private ReadOnly m_Tree As New TreeView
        Private m_CheckBoxes As CheckBoxesTypes = CheckBoxesTypes.None
        Private m_Sorting As SortOrder = SortOrder.None

        Public Sub New()
            m_Header.Dock = DockStyle.Top
            m_Header.BorderStyle = BorderStyle.FixedSingle
            m_Header.TextAlign = ContentAlignment.MiddleLeft
            m_Header.Height = Font.Height + 6
            m_Tree.Dock = DockStyle.Fill
            m_Tree.HideSelection = False
            Controls.Add(m_Tree)
            Controls.Add(m_Header)
            Columns = New ColumnHeaderList(Me)
            Items = New TreeListViewItemCollection(m_Tree.Nodes)
            AddHandler m_Tree.AfterCheck, AddressOf Tree_AfterCheck
        End Sub

        Public ReadOnly Property Columns As ColumnHeaderList
        Public ReadOnly Property Items As TreeListViewItemCollection

        Public Property CheckBoxes As CheckBoxesTypes
            Get
                Return m_CheckBoxes
            End Get
            Set(ByVal value As CheckBoxesTypes)
                m_CheckBoxes = value
                m_Tree.CheckBoxes = value <> CheckBoxesTypes.None
            End Set
        End Property

        Public Property SmallImageList As ImageList
            Get
                Return m_Tree.ImageList
            End Get
            Set(ByVal value As ImageList)
                m_Tree.ImageList = value
            End Set
        End Property

        Public Property Sorting As SortOrder
            Get
                Return m_Sorting
            End Get
            Set(ByVal value As SortOrder)
                m_Sorting = value
                m_Tree.Sorted = value <> SortOrder.None
            End Set
        End Property

        Public Sub ExpandAll()
            m_Tree.ExpandAll()
        End Sub

        Friend Sub ShowColumns()
            m_Header.Text = If(Columns.Count > 0, Columns(0).Text, "")
            m_Header.Visible = Columns.Count > 0
        End Sub

        ' A click on a box: carry the state down to the children and up to the parents.
        Private Sub Tree_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs)
            If e.Action = TreeViewAction.Unknown Then Return
            Dim item As TreeListViewItem = TryCast(e.Node, TreeListViewItem)
            If item IsNot Nothing Then item.Checked = e.Node.Checked
        End Sub

        Public Class ColumnHeaderList
            Inherits List(Of ColumnHeader)

            Private ReadOnly m_Owner As TreeListView

            Friend Sub New(ByVal owner As TreeListView)
                m_Owner = owner
            End Sub

            Public Overloads Sub AddRange(ByVal values As ColumnHeader())
                MyBase.AddRange(values)
                m_Owner.ShowColumns()
            End Sub
        End Class
    End Class

    Public Class TreeListViewItem
        Inherits TreeNode

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal text As String)
            MyBase.New(text)
        End Sub

        Public Sub New(ByVal text As String, ByVal imageIndex As Integer)
            MyBase.New(text)
            Me.ImageIndex = imageIndex
        End Sub

        Public ReadOnly Property Items As New TreeListViewItemCollection(Nodes)

        Public Shadows Property ImageIndex As Integer
            Get
                Return MyBase.ImageIndex
            End Get
            Set(ByVal value As Integer)
                MyBase.ImageIndex = value
                MyBase.SelectedImageIndex = value
            End Set
        End Property

        Private ReadOnly Property Recursive As Boolean
            Get
                Dim tlv As TreeListView = If(TreeView Is Nothing, Nothing, TryCast(TreeView.Parent, TreeListView))
                Return tlv Is Nothing OrElse tlv.CheckBoxes = CheckBoxesTypes.Recursive
            End Get
        End Property

        Public Shadows Property Checked As Boolean
            Get
                If Nodes.Count = 0 OrElse Not Recursive Then Return MyBase.Checked
                For Each child As TreeNode In Nodes
                    Dim item As TreeListViewItem = TryCast(child, TreeListViewItem)
                    If If(item Is Nothing, child.Checked, item.Checked) Then Return True
                Next
                Return False
            End Get
            Set(ByVal value As Boolean)
                If MyBase.Checked <> value Then MyBase.Checked = value
                If Not Recursive Then Return
                For Each child As TreeNode In Nodes
                    Dim item As TreeListViewItem = TryCast(child, TreeListViewItem)
                    If item IsNot Nothing Then item.Checked = value Else child.Checked = value
                Next
                Dim p As TreeListViewItem = TryCast(Parent, TreeListViewItem)
                While p IsNot Nothing
                    Dim state As Boolean = p.Checked
                    If p.GetBaseChecked() <> state Then p.SetBaseChecked(state)
                    p = TryCast(p.Parent, TreeListViewItem)
                End While
            End Set
        End Property

        Private Function GetBaseChecked() As Boolean
            Return MyBase.Checked
        End Function

        Private Sub SetBaseChecked(ByVal value As Boolean)
            MyBase.Checked = value
        End Sub
    End Class

    ''' <summary>The rows under a TreeListView or under a row.</summary>
    Public Class TreeListViewItemCollection
        Implements IEnumerable

        Private ReadOnly m_Nodes As TreeNodeCollection

        Friend Sub New(ByVal nodes As TreeNodeCollection)
            m_Nodes = nodes
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_Nodes.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As TreeListViewItem
            Get
                Return DirectCast(m_Nodes(index), TreeListViewItem)
            End Get
        End Property

        Public Function Add(ByVal item As TreeListViewItem) As TreeListViewItem
            m_Nodes.Add(item)
            Return item
        End Function

        Public Function Add(ByVal text As String, ByVal imageIndex As Integer) As TreeListViewItem
            Return Add(New TreeListViewItem(text, imageIndex))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Nodes.GetEnumerator()
        End Function
    End Class

End Namespace
