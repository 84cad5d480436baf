' Stand-in for the DevExpress tile controls, which can't be had here: only the types and members
' that Form1 and its designer use. TileBar shows its groups' items as clickable tiles; TileControl
' is a plain empty control.

Namespace DevExpress.Utils

    Public Class ToolTipItem
        Public Property Text As String
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipItem)
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
    End Class

    Public Class AppearanceObject
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum TileItemContentAlignment
        MiddleCenter
    End Enum

    Public Enum TileControlScrollMode
        [Default]
    End Enum

    Public Class TileItemEventArgs
        Inherits EventArgs
    End Class

    Public Class TileItemAppearances
        Public ReadOnly Property Normal As New Utils.AppearanceObject
    End Class

    Public Class TileItemImageOptions
        Public Property Image As Image
        Public Property ImageAlignment As TileItemContentAlignment
    End Class

    Public Class TileItemElement
        Public ReadOnly Property Appearance As New TileItemAppearances
        Public ReadOnly Property ImageOptions As New TileItemImageOptions
        Public Property Text As String
    End Class

    ''' <summary>
    ''' Unlike the DevExpress TileControl, this draws no tiles: MaxId and Orientation are only
    ''' stored.
    ''' </summary>
    Public Class TileControl
        Inherits Control
        Public Property MaxId As Integer
        Public Property Orientation As Orientation
    End Class

End Namespace

Namespace DevExpress.XtraBars.Navigation

    Public Enum TileBarItemSize
        Medium
    End Enum

    Public Class TileBarDropDownOptions
        Public Property BeakColor As Color
    End Class

    Public Class TileBarItem
        Public ReadOnly Property AppearanceItem As New XtraEditors.TileItemAppearances
        Public ReadOnly Property DropDownOptions As New TileBarDropDownOptions
        Public ReadOnly Property Elements As New List(Of XtraEditors.TileItemElement)
        Public Property Id As Integer
        Public Property ItemSize As TileBarItemSize
        Public Property Name As String
        Public Property SuperTip As Utils.SuperToolTip

        Public Event ItemClick As EventHandler(Of XtraEditors.TileItemEventArgs)

        Public Sub PerformItemClick()
            RaiseEvent ItemClick(Me, New XtraEditors.TileItemEventArgs)
        End Sub
    End Class

    Public Class TileBarGroup
        Public ReadOnly Property Items As New List(Of TileBarItem)
        Public Property Name As String
    End Class

    ''' <summary>
    ''' Lays its groups' items out as tiles when the control is created, one after another along
    ''' its orientation.
    ''' </summary>
    Public Class TileBar
        Inherits FlowLayoutPanel

        Private ReadOnly toolTip As New ToolTip

        Public ReadOnly Property AppearanceItem As New XtraEditors.TileItemAppearances
        Public ReadOnly Property DropDownOptions As New TileBarDropDownOptions
        Public ReadOnly Property Groups As New List(Of TileBarGroup)
        Public Property MaxId As Integer
        Public Property ScrollMode As XtraEditors.TileControlScrollMode

        Public Property Orientation As Orientation
            Get
                Return If(FlowDirection = FlowDirection.TopDown, Orientation.Vertical, Orientation.Horizontal)
            End Get
            Set(value As Orientation)
                FlowDirection = If(value = Orientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
                WrapContents = False
            End Set
        End Property

        ''' <summary>
        ''' Tiles are built once, when the control is created, as fixed 96 by 80 buttons from each
        ''' item's first element only. Unlike the DevExpress TileBar, items or elements changed
        ''' afterwards never show, and ItemSize, ScrollMode, MaxId and the drop-down options are
        ''' never used.
        ''' </summary>
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each item As TileBarItem In Groups.SelectMany(Function(g) g.Items)
                Dim element As XtraEditors.TileItemElement = item.Elements.FirstOrDefault
                Dim tile As New Button With {.Name = item.Name, .Size = New Size(96, 80), .FlatStyle = FlatStyle.Flat,
                    .ImageAlign = ContentAlignment.MiddleCenter, .BackColor = item.AppearanceItem.Normal.BackColor}
                If element IsNot Nothing Then
                    tile.Image = element.ImageOptions.Image
                    tile.Text = element.Text
                    If element.Appearance.Normal.Options.UseBackColor Then tile.BackColor = element.Appearance.Normal.BackColor
                End If
                If item.SuperTip IsNot Nothing Then
                    toolTip.SetToolTip(tile, String.Join(Environment.NewLine, item.SuperTip.Items.Select(Function(t) t.Text)))
                End If
                AddHandler tile.Click, Sub() item.PerformItemClick()
                Controls.Add(tile)
            Next
        End Sub
    End Class

End Namespace
