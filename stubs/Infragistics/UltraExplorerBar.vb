' Stands in for the Infragistics controls: UltraExplorerBar is the side menu, drawn as a list bar:
' a header button per group, the open group's items (image and text) below its header, the other
' headers under them; clicking a header opens that group, clicking an item raises ItemClick.
' Each item button is named "item:<group key>:<item key>" and carries the item in its Tag.
Namespace Infragistics.Win.UltraWinExplorerBar

    ' Only integer casts of these appear in the program.
    Public Enum GroupStyle
        [Default] = 0
    End Enum

    Public Enum UltraExplorerBarStyle
        [Default] = 0
    End Enum

    Public Class ItemEventArgs
        Inherits EventArgs
        Public Sub New(item As UltraExplorerBarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As UltraExplorerBarItem
    End Class

    Public Class UltraExplorerBarGroupSettings
        Public Property Style As GroupStyle
    End Class

    Public Class UltraExplorerBarItemAppearances
        Public Property Appearance As New Infragistics.Win.Appearance()
    End Class

    Public Class UltraExplorerBarItemSettings
        Public ReadOnly Property AppearancesSmall As New UltraExplorerBarItemAppearances()
        Public ReadOnly Property AppearancesLarge As New UltraExplorerBarItemAppearances()
    End Class

    Public Class UltraExplorerBarItem
        Public Property Key As String = ""
        Public Property Text As String = ""
        Public Property Group As UltraExplorerBarGroup
            Get
                Return m_group
            End Get
            Friend Set(value As UltraExplorerBarGroup)
                m_group = value
            End Set
        End Property
        Private m_group As UltraExplorerBarGroup
        Public ReadOnly Property Settings As New UltraExplorerBarItemSettings()
    End Class

    Public Class UltraExplorerBarItemsCollection
        Private ReadOnly m_group As UltraExplorerBarGroup
        Friend ReadOnly List As New List(Of UltraExplorerBarItem)

        Friend Sub New(group As UltraExplorerBarGroup)
            m_group = group
        End Sub

        Public Function Add(item As UltraExplorerBarItem) As UltraExplorerBarItem
            item.Group = m_group
            List.Add(item)
            If m_group.Owner IsNot Nothing Then m_group.Owner.Rebuild()
            Return item
        End Function
    End Class

    Public Class UltraExplorerBarGroup
        Friend Owner As UltraExplorerBar

        Public Sub New()
            Items = New UltraExplorerBarItemsCollection(Me)
        End Sub

        Public Property Key As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Items As UltraExplorerBarItemsCollection
    End Class

    Public Class UltraExplorerBarGroupsCollection
        Private ReadOnly m_owner As UltraExplorerBar
        Friend ReadOnly List As New List(Of UltraExplorerBarGroup)

        Friend Sub New(owner As UltraExplorerBar)
            m_owner = owner
        End Sub

        Public Function Add(group As UltraExplorerBarGroup) As UltraExplorerBarGroup
            group.Owner = m_owner
            List.Add(group)
            m_owner.Rebuild()
            Return group
        End Function

        ''' <summary>The first group with this key.</summary>
        Default Public ReadOnly Property Item(key As String) As UltraExplorerBarGroup
            Get
                For Each g As UltraExplorerBarGroup In List
                    If g.Key = key Then Return g
                Next
                Throw New ArgumentException("No group '" & key & "'.", NameOf(key))
            End Get
        End Property
    End Class

    Public Class UltraExplorerBar
        Inherits UserControl
        Implements ISupportInitialize

        Private Const ImageSize As Integer = 32
        Private m_appearance As Infragistics.Win.Appearance
        Private m_open As Integer
        Private ReadOnly m_headers As New List(Of Button)
        Private ReadOnly m_itemsPanel As New FlowLayoutPanel With {
            .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoScroll = True}

        Public Event ItemClick As EventHandler(Of ItemEventArgs)

        Public Sub New()
            Groups = New UltraExplorerBarGroupsCollection(Me)
            Controls.Add(m_itemsPanel)
        End Sub

        Public ReadOnly Property Groups As UltraExplorerBarGroupsCollection
        Public ReadOnly Property GroupSettings As New UltraExplorerBarGroupSettings()
        ''' <summary>
        ''' Style, GroupSettings.Style and the large-image flags are only stored, and the stub
        ''' always draws the list bar below; the Infragistics control changes its whole look with
        ''' Style, for example to an explorer bar of expanding groups.
        ''' </summary>
        Public Property Style As UltraExplorerBarStyle
        Public Property UseLargeGroupHeaderImages As DefaultableBoolean
        Public Property UseLargeNavigationOverflowButtonImages As Boolean

        ''' <summary>
        ''' Only BackColor and ForeColor are taken from the appearance here; the gradients, images
        ''' and fonts that an Infragistics Appearance carries are ignored.
        ''' </summary>
        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return m_appearance
            End Get
            Set(value As Infragistics.Win.Appearance)
                m_appearance = value
                If value Is Nothing Then Return
                If Not value.BackColor.IsEmpty Then BackColor = value.BackColor
                If Not value.ForeColor.IsEmpty Then ForeColor = value.ForeColor
                Rebuild()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Re-creates the header and item buttons from Groups.</summary>
        Friend Sub Rebuild()
            SuspendLayout()
            For Each b As Button In m_headers
                Controls.Remove(b)
                b.Dispose()
            Next
            m_headers.Clear()
            For Each c As Control In m_itemsPanel.Controls.Cast(Of Control)().ToList()
                Dim b As Button = TryCast(c, Button)
                If b IsNot Nothing AndAlso b.Image IsNot Nothing Then b.Image.Dispose()
                c.Dispose()
            Next
            m_itemsPanel.Controls.Clear()
            m_itemsPanel.BackColor = BackColor

            Dim groups As List(Of UltraExplorerBarGroup) = Me.Groups.List
            If m_open >= groups.Count Then m_open = 0
            For i As Integer = 0 To groups.Count - 1
                Dim header As New Button With {
                    .Text = groups(i).Text, .Tag = i, .UseMnemonic = False, .Name = "group:" & groups(i).Key,
                    .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleCenter,
                    .BackColor = SystemColors.ControlDark, .ForeColor = ForeColor,
                    .Height = Font.Height + 14, .Font = New Font(Font, FontStyle.Bold)}
                AddHandler header.Click, AddressOf Header_Click
                m_headers.Add(header)
                Controls.Add(header)
            Next
            If m_open < groups.Count Then
                For Each item As UltraExplorerBarItem In groups(m_open).Items.List
                    Dim b As New Button With {
                        .Text = item.Text, .Tag = item, .Name = "item:" & groups(m_open).Key & ":" & item.Key,
                        .FlatStyle = FlatStyle.Flat, .BackColor = BackColor, .ForeColor = ForeColor,
                        .TextAlign = ContentAlignment.MiddleLeft, .ImageAlign = ContentAlignment.MiddleLeft,
                        .TextImageRelation = TextImageRelation.ImageBeforeText, .AutoEllipsis = True, .UseMnemonic = False,
                        .Height = Math.Max(ImageSize, Font.Height) + 10, .Margin = New Padding(2),
                        .Image = Thumbnail(item)}
                    b.FlatAppearance.BorderSize = 0
                    AddHandler b.Click, AddressOf Item_Click
                    m_itemsPanel.Controls.Add(b)
                Next
            End If
            ResumeLayout(False)
            PerformLayout()
        End Sub

        Private Shared Function Thumbnail(item As UltraExplorerBarItem) As Image
            Dim img As Image = TryCast(item.Settings.AppearancesLarge.Appearance.Image, Image)
            If img Is Nothing Then img = TryCast(item.Settings.AppearancesSmall.Appearance.Image, Image)
            If img Is Nothing Then Return Nothing
            Try
                Return New Bitmap(img, ImageSize, ImageSize)
            Catch ex As ArgumentException
                Return Nothing
            End Try
        End Function

        Private Sub Header_Click(sender As Object, e As EventArgs)
            m_open = CInt(DirectCast(sender, Button).Tag)
            Rebuild()
        End Sub

        Private Sub Item_Click(sender As Object, e As EventArgs)
            RaiseEvent ItemClick(Me, New ItemEventArgs(DirectCast(DirectCast(sender, Button).Tag, UltraExplorerBarItem)))
        End Sub

        ' List bar: headers up to the open group at the top, the rest at the bottom, items in between.
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim w As Integer = ClientSize.Width
            Dim top As Integer = 0
            Dim bottom As Integer = ClientSize.Height
            For i As Integer = m_headers.Count - 1 To m_open + 1 Step -1
                bottom -= m_headers(i).Height
                m_headers(i).SetBounds(0, bottom, w, m_headers(i).Height)
            Next
            For i As Integer = 0 To Math.Min(m_open, m_headers.Count - 1)
                m_headers(i).SetBounds(0, top, w, m_headers(i).Height)
                top += m_headers(i).Height
            Next
            m_itemsPanel.SetBounds(0, top, w, Math.Max(0, bottom - top))
            Dim itemWidth As Integer = Math.Max(0, m_itemsPanel.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 4)
            For Each c As Control In m_itemsPanel.Controls
                c.Width = itemWidth
            Next
        End Sub

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            m_itemsPanel.BackColor = BackColor
        End Sub
    End Class

End Namespace
