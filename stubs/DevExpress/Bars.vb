' Stand-in for the DevExpress ribbon (XtraBars): pages of button groups and a gallery, built on Windows Forms tabs and buttons.
Imports System.ComponentModel

Namespace DevExpress.XtraBars
    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class BarItem
        Inherits Component
        Public Property Caption As String = ""
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property LargeGlyph As Image
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Friend Overridable Function CreateView() As Control
            Dim b As New Button With {.Text = Caption, .Image = LargeGlyph, .TextImageRelation = TextImageRelation.ImageAboveText,
                .FlatStyle = FlatStyle.Flat, .Size = New Size(Math.Max(64, TextRenderer.MeasureText(Caption, Control.DefaultFont).Width + 10), 92)}
            b.FlatAppearance.BorderSize = 0
            AddHandler b.Click, Sub() PerformClick()
            Return b
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class RibbonGalleryBarItem
        Inherits BarItem
        Public ReadOnly Property Gallery As New Ribbon.Gallery
        Public Event GalleryItemClick(sender As Object, e As Ribbon.GalleryItemClickEventArgs)
        Public Event GalleryInitDropDownGallery(sender As Object, e As Ribbon.InplaceGalleryEventArgs)

        Friend Sub OnItemClick(item As Ribbon.GalleryItem)
            RaiseEvent GalleryItemClick(Me, New Ribbon.GalleryItemClickEventArgs(item))
        End Sub

        ' The in-ribbon gallery: the items' small images in Gallery.ColumnCount columns, and a button that opens the
        ' drop-down gallery the handler of GalleryInitDropDownGallery fills.
        Friend Overrides Function CreateView() As Control
            Dim host As New Panel With {.Size = New Size(Gallery.ColumnCount * 42 + 20, 92)}
            Dim items = Gallery.CreateView(Me, Nothing, True)
            items.Dock = DockStyle.Fill
            Dim drop As New Button With {.Text = "▼", .Dock = DockStyle.Right, .Width = 18, .FlatStyle = FlatStyle.Flat}
            AddHandler drop.Click,
                Sub()
                    Dim e As New Ribbon.InplaceGalleryEventArgs
                    e.PopupGallery.CreateFrom(Gallery)
                    RaiseEvent GalleryInitDropDownGallery(Me, e)
                    Dim dd As New ToolStripDropDown With {.Padding = Padding.Empty}
                    Dim v = e.PopupGallery.CreateView(Me, dd, False)
                    v.BackColor = host.FindForm().BackColor
                    dd.Items.Add(New ToolStripControlHost(v) With {.AutoSize = False, .Size = v.Size, .Padding = Padding.Empty, .Margin = Padding.Empty})
                    dd.Show(host, New Point(0, host.Height))
                End Sub
            host.Controls.Add(items)
            host.Controls.Add(drop)
            Return host
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Class GalleryItem
        Public Property Caption As String = ""
        Public Property Image As Image
        Public Property HoverImage As Image
        Public Property Hint As String = ""
    End Class

    Public Class GalleryItemGroup
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public ReadOnly Property Items As New List(Of GalleryItem)
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As GalleryItem
        Public Sub New(item As GalleryItem)
            Me.Item = item
        End Sub
    End Class

    Public Class InplaceGalleryEventArgs
        Inherits EventArgs
        Public ReadOnly Property PopupGallery As New Gallery With {.ShowGroupCaption = True, .ShowItemText = True}
    End Class

    Public Class Gallery
        Public ReadOnly Property Groups As New List(Of GalleryItemGroup)
        ''' <summary>
        ''' Of the gallery settings, only ColumnCount, ImageSize, ShowItemText and ShowGroupCaption
        ''' affect what CreateView shows. Hover images, filtering, RowCount and ItemImageLocation
        ''' are stored but ignored here, unlike DevExpress.
        ''' </summary>
        Public Property AllowHoverImages As Boolean
        Public Property FixedHoverImageSize As Boolean = True
        Public Property ItemImageLocation As Utils.Locations
        Public Property ColumnCount As Integer = 4
        Public Property RowCount As Integer = 4
        Public Property AllowFilter As Boolean = True
        Public Property ShowItemText As Boolean
        Public Property ShowGroupCaption As Boolean
        Public Property ImageSize As New Size(32, 17)

        ' Copies the groups and their items, so the copy's items can be changed without touching the source.
        Public Sub CreateFrom(src As Gallery)
            Groups.Clear()
            For Each g In src.Groups
                Dim c As New GalleryItemGroup With {.Caption = g.Caption, .Visible = g.Visible}
                c.Items.AddRange(g.Items.Select(Function(i) New GalleryItem With {.Caption = i.Caption, .Image = i.Image, .HoverImage = i.HoverImage, .Hint = i.Hint}))
                Groups.Add(c)
            Next
            ColumnCount = src.ColumnCount : ImageSize = src.ImageSize
        End Sub

        Friend Function CreateView(owner As RibbonGalleryBarItem, popup As ToolStripDropDown, inRibbon As Boolean) As Control
            Dim tip As New ToolTip
            Dim w = If(inRibbon, 40, Math.Max(ImageSize.Width + 10, If(ShowItemText, 90, 0)))
            Dim h = If(inRibbon, 22, ImageSize.Height + If(ShowItemText, 26, 8))
            Dim p As New FlowLayoutPanel With {.AutoScroll = inRibbon, .Padding = New Padding(1)}
            Dim rows = 0
            For Each g In Groups.Where(Function(x) x.Visible)
                If ShowGroupCaption AndAlso Not inRibbon Then
                    Dim l As New Label With {.Text = g.Caption, .Font = New Font(Control.DefaultFont, FontStyle.Bold), .Size = New Size(ColumnCount * (w + 2), 18)}
                    p.Controls.Add(l) : p.SetFlowBreak(l, True) : rows += 1
                End If
                Dim n = 0
                For Each it In g.Items
                    Dim item = it
                    Dim b As New Button With {.Image = item.Image, .Size = New Size(w, h), .Margin = New Padding(1), .FlatStyle = FlatStyle.Flat,
                        .Text = If(ShowItemText AndAlso Not inRibbon, item.Caption, ""), .TextImageRelation = TextImageRelation.ImageAboveText}
                    b.FlatAppearance.BorderSize = 0
                    tip.SetToolTip(b, If(item.Hint <> "", item.Hint, item.Caption))
                    AddHandler b.Click, Sub()
                                            If popup IsNot Nothing Then popup.Close()
                                            owner.OnItemClick(item)
                                        End Sub
                    p.Controls.Add(b)
                    n += 1
                    If n Mod ColumnCount = 0 OrElse n = g.Items.Count Then p.SetFlowBreak(b, True) : rows += 1
                Next
            Next
            p.Size = New Size(ColumnCount * (w + 2) + 4, Math.Min(If(inRibbon, 92, 600), rows * (h + 2) + 6))
            Return p
        End Function
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property ItemLinks As New List(Of BarItem)
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

    ' The ribbon: one tab per page, one captioned box per group, one button per item link.
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        ''' <summary>
        ''' ExpandCollapseItem, GalleryAnimationLength, MaxItemId and StatusBar are kept but have no
        ''' effect in this stub, and no collapse button is drawn.
        ''' </summary>
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public Property GalleryAnimationLength As Integer
        Public Property MaxItemId As Integer
        Public Property StatusBar As RibbonStatusBar
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}

        Public Sub New()
            Dock = DockStyle.Top
            Height = 144
            Controls.Add(tabs)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ' The tabs are built once, when the control is first created. Pages, groups or items
            ' added after that never appear, whereas the DevExpress ribbon shows such changes.
            If tabs.TabPages.Count > 0 Then Return
            For Each pg In Pages
                Dim tp As New TabPage(pg.Text) With {.UseVisualStyleBackColor = False}
                Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
                For Each grp In pg.Groups
                    Dim box As New GroupBox With {.Text = grp.Text, .Height = 114, .Width = 60, .Padding = New Padding(3, 0, 3, 0)}
                    Dim x = 4
                    For Each it In grp.ItemLinks
                        Dim v = it.CreateView()
                        v.Location = New Point(x, 16)
                        box.Controls.Add(v)
                        x += v.Width + 2
                    Next
                    box.Width = Math.Max(x + 4, TextRenderer.MeasureText(grp.Text, Font).Width + 20)
                    flow.Controls.Add(box)
                Next
                tp.Controls.Add(flow)
                tabs.TabPages.Add(tp)
            Next
        End Sub

        ''' <summary>
        ''' Both do nothing here, so initialization is not batched as it is in DevExpress.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RibbonStatusBar
        Inherits Control
        Public Property Ribbon As RibbonControl
        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 24
        End Sub
    End Class

    Public Class RibbonForm
        Inherits XtraEditors.XtraForm
        ''' <summary>
        ''' AllowFormGlass is only stored. This form draws no glass or ribbon caption, and Ribbon
        ''' and StatusBar are plain references that are not placed on the form.
        ''' </summary>
        Public Property AllowFormGlass As Utils.DefaultBoolean
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class
End Namespace
