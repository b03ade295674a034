' Main window of the application, which acts as the MDI parent for every work screen. It builds a
' ribbon gallery of the available skins, applies the skin the user picks, and saves that choice so
' it is restored at the next start. The constructor registers the bonus and Office skin assemblies
' before InitSkinGallery runs, so those skins appear in the gallery. Each ribbon button opens its
' screen as an MDI child of this form.
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Drawing
Imports System.Drawing

Public Class frmMain
    ''' <summary>
    ''' One off-screen SimpleButton is reskinned to each skin in turn and painted into two
    ''' thumbnails. A skin whose name contains "Office" (a case-sensitive match) goes into group 1,
    ''' and any other skin goes into group 0. For example, "Office 2007 Blue" gives index 1. Group 1
    ''' is hidden on every pass, so only group 0 skins show. The gallery must already hold at least
    ''' two groups from the designer, or Groups(1) fails.
    ''' </summary>
    Private Sub InitSkinGallery()
        Dim rg As New SimpleButton()
        For Each skin As SkinContainer In SkinManager.Default.Skins
            rg.LookAndFeel.SetSkinStyle(skin.SkinName)
            Dim item As New GalleryItem()
            Dim index As Integer = 0
            If skin.SkinName.IndexOf("Office") > -1 Then
                index = 1
            End If
            rgbiSkins.Gallery.Groups(index).Items.Add(item)
            item.Caption = skin.SkinName
            ' The small image is 32x17 with a 2-pixel inset. The hover image is 70x36 with a
            ' 5-pixel inset, which matches the ImageSize the drop-down gallery uses.
            item.Image = GetSkinImage(rg, 32, 17, 2)
            item.HoverImage = GetSkinImage(rg, 70, 36, 5)
            item.Caption = skin.SkinName
            item.Hint = skin.SkinName
            rgbiSkins.Gallery.Groups(1).Visible = False
        Next
    End Sub
    ''' <summary>
    ''' Paints the button's current skin into a new bitmap, which the caller then owns. The group
    ''' panel and border fill the whole area, then the button face is drawn inset by indent on every
    ''' side. For example, 32x17 with indent 2 draws the button at (2,2) with size 28x13. An indent
    ''' of at least half the smaller side gives a rectangle with zero or negative size.
    ''' </summary>
    Private Function GetSkinImage(ByVal button As SimpleButton, ByVal width As Integer, ByVal height As Integer, ByVal indent As Integer) As Bitmap
        Dim bg As New Bitmap(width, height)
        Using g As Graphics = Graphics.FromImage(bg)
            Using cache As New DevExpress.Utils.Drawing.GraphicsCache(g)
                Dim e As New DevExpress.Utils.Drawing.StyleObjectInfoArgs(cache)
                e.Bounds = New Rectangle(0, 0, width, height)
                button.LookAndFeel.Painter.GroupPanel.DrawObject(e)
                button.LookAndFeel.Painter.Border.DrawObject(e)
                e.Bounds = New Rectangle(indent, indent, width - indent * 2, height - indent * 2)
                button.LookAndFeel.Painter.Button.DrawObject(e)
            End Using
        End Using
        Return bg
    End Function

    Private Sub rgbiSkins_Gallery_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiSkins.GalleryItemClick
        ' The caption is used directly as the skin name. This works because InitSkinGallery sets
        ' each caption to the skin's SkinName.
        UserLookAndFeel.Default.SetSkinStyle(e.Item.Caption)

        ' Saving at once lets frmMain_Load reapply this skin on the next start.
        My.Settings.MYSKIN = e.Item.Caption
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Runs when the gallery's drop-down opens. The popup is copied from the inline gallery, and
    ''' its hover images are turned off.
    ''' </summary>
    Private Sub rgbiSkins_Gallery_InitDropDownGallery(ByVal sender As Object, ByVal e As InplaceGalleryEventArgs) Handles rgbiSkins.GalleryInitDropDownGallery
        e.PopupGallery.CreateFrom(rgbiSkins.Gallery)
        e.PopupGallery.AllowFilter = False
        e.PopupGallery.ShowItemText = True
        e.PopupGallery.ShowGroupCaption = True
        e.PopupGallery.AllowHoverImages = False

        ' Only group 0 is walked, so only those items get the larger 70x36 preview as their normal
        ' image.
        For Each item As GalleryItem In e.PopupGallery.Groups(0).Items
            item.Image = item.HoverImage
        Next item
        e.PopupGallery.ColumnCount = 2
        e.PopupGallery.ImageSize = New System.Drawing.Size(70, 36)
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing this window ends the whole application, including any child screens still open.
        Application.Exit()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Control.CheckForIllegalCrossThreadCalls = False
        Dim skinname As String
        skinname = My.Settings.MYSKIN
        ' An empty setting means no skin was saved, so the default look is kept.
        If skinname.Length > 0 Then
            UserLookAndFeel.Default.SetSkinStyle(skinname)
        End If
    End Sub


    ''' <summary>
    ''' The order here matters. InitializeComponent creates rgbiSkins, and the skins are registered
    ''' next. Only then can InitSkinGallery list all of them.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        BonusSkins.Register()
        SkinManager.Default.RegisterAssembly(GetType(OfficeSkins).Assembly)
        SkinManager.EnableFormSkins()
        Me.InitSkinGallery()

    End Sub

    Private Sub btnExit_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExit.ItemClick
        Dim ans As New MsgBoxResult
        ans = MsgBox("Are you sure you want to exit?", vbYesNo + vbQuestion)
        ' Only a No answer cancels. Yes, or any other result, exits the application.
        If ans = vbNo Then
            Exit Sub
        End If
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Each click creates a new form instance, so repeated clicks open several copies of the same
    ''' screen as MDI children. The other buttons below follow the same pattern.
    ''' </summary>
    Private Sub btnProjectCategories_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProjectCategories.ItemClick
        Dim frm_cat As New frmProjectCategories
        frm_cat.MdiParent = Me
        frm_cat.Show()
    End Sub

    Private Sub btnProjectSpecifications_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProjectSpecifications.ItemClick
        Dim frm_spec As New frmProjectSpecifications
        frm_spec.MdiParent = Me
        frm_spec.Show()
    End Sub

    Private Sub btnAreas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAreas.ItemClick
        Dim frm As New frmProjectArea
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnProjectBuildingUnits_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProjectBuildingUnits.ItemClick
        Dim frm_bldg As New frmProjectBuildingUnits
        frm_bldg.MdiParent = Me
        frm_bldg.Show()
    End Sub

    Private Sub btnJobMaster_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnJobMaster.ItemClick
        Dim frm As New frmJobMaster
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnProjectFloors_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProjectFloors.ItemClick
        Dim frm As New frmProjectFloors
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnProjectRooms_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProjectRooms.ItemClick
        Dim frm As New frmProjectRooms
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnProjectTeams_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProjectTeams.ItemClick
        Dim frm As New frmProjectTeams
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnProjects_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProjects.ItemClick
        Dim frm As New frmProjectList
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnJobDetails_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnJobDetails.ItemClick
        Dim frm As New frmJobDetails
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnMyCalendar_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMyCalendar.ItemClick
        Dim frm As New frmMyCalendar
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnMaterialProcurement_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMaterialProcurement.ItemClick
        Dim frm As New frmMaterialProcurement
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnMaterialRequests_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMaterialRequests.ItemClick
        Dim frm As New frmRequests
        frm.MdiParent = Me
        frm.Show()
    End Sub

    Private Sub btnPercentagePerItem_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPercentagePerItem.ItemClick
        ' This button opens frmPercentagePerTask.
        Dim frm As New frmPercentagePerTask
        frm.MdiParent = Me
        frm.Show()
    End Sub

    ''' <summary>
    ''' The child form is not kept in any field. It lives on as an MDI child until the user closes
    ''' it or this parent closes.
    ''' </summary>
    Private Sub btnSubConBilling_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSubConBilling.ItemClick
        Dim frm As New frmBilling
        frm.MdiParent = Me
        frm.Show()
    End Sub
End Class
