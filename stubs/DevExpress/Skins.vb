' Stand-in for the DevExpress skins, look-and-feel and painting helpers: a few named colour schemes of its own.
Namespace DevExpress.Skins
    Public Class SkinContainer
        Public ReadOnly Property SkinName As String
        Friend Back, Fore, Btn, Line As Color
        Friend Sub New(name As String, back As Integer, fore As Integer, btn As Integer, line As Integer)
            SkinName = name : Me.Back = Color.FromArgb(back) : Me.Fore = Color.FromArgb(fore) : Me.Btn = Color.FromArgb(btn) : Me.Line = Color.FromArgb(line)
        End Sub
    End Class

    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager
        Public ReadOnly Property Skins As New List(Of SkinContainer) From {
            New SkinContainer("Classic", &HFFF0F0F0, &HFF000000, &HFFE1E1E1, &HFF808080),
            New SkinContainer("Slate", &HFFD5DAE0, &HFF1E2630, &HFFB9C2CC, &HFF56616E),
            New SkinContainer("Ocean", &HFFD6E6F5, &HFF10304A, &HFFB0CFEA, &HFF3E6E9E)}

        Friend Sub Add(ParamArray list As SkinContainer())
            For Each s In list
                If Find(s.SkinName) Is Nothing Then Skins.Add(s)
            Next
        End Sub

        Friend Function Find(name As String) As SkinContainer
            Return Skins.FirstOrDefault(Function(s) String.Equals(s.SkinName, name, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>
        ''' Only this stub's own assembly has any effect here, and it registers the two Office
        ''' schemes; any other assembly is ignored. DevExpress instead registers the skins found in
        ''' whatever assembly is passed.
        ''' </summary>
        Public Sub RegisterAssembly(asm As Reflection.Assembly)
            If asm Is GetType(SkinManager).Assembly Then UserSkins.OfficeSkins.Register()
        End Sub

        ''' <summary>
        ''' This is empty here, so forms keep their Windows title bars and borders. In DevExpress,
        ''' it turns on skinning of XtraForm captions and borders.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public Class BonusSkins
        Public Shared Sub Register()
            Skins.SkinManager.Default.Add(
                New Skins.SkinContainer("Forest", &HFFDCE8D4, &HFF1F3517, &HFFBDD3AE, &HFF4F7340),
                New Skins.SkinContainer("Sand", &HFFF3E9D2, &HFF4A3718, &HFFE4D2A8, &HFF9C7F45),
                New Skins.SkinContainer("Plum", &HFFE8DCEB, &HFF3A1A42, &HFFD3BDD9, &HFF7A4A86),
                New Skins.SkinContainer("Rose", &HFFF5E1E4, &HFF4A1622, &HFFE9C3CA, &HFFA8596A))
        End Sub
    End Class

    Public Class OfficeSkins
        Public Shared Sub Register()
            Skins.SkinManager.Default.Add(
                New Skins.SkinContainer("Office Blue", &HFFDAE6F4, &HFF15428B, &HFFC2D8F2, &HFF6593CF),
                New Skins.SkinContainer("Office Silver", &HFFE6E9ED, &HFF333333, &HFFD0D5DB, &HFF8F98A3))
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Private ReadOnly owner As Control
        Public Property SkinName As String = "Classic"

        Public Sub New(Optional owner As Control = Nothing)
            Me.owner = owner
        End Sub

        Friend ReadOnly Property Skin As Skins.SkinContainer
            Get
                Return If(Skins.SkinManager.Default.Find(SkinName), Skins.SkinManager.Default.Skins(0))
            End Get
        End Property

        Public ReadOnly Property Painter As New LookAndFeelPainters(Me)

        ' An unknown name leaves the current skin in place. The default look-and-feel recolours every open
        ' form, and forms opened later are recoloured when the application goes idle.
        Public Sub SetSkinStyle(name As String)
            If Skins.SkinManager.Default.Find(name) Is Nothing Then Return
            SkinName = name
            If owner IsNot Nothing Then
                Apply(owner, Skin, True)
            ElseIf Me Is [Default] Then
                Static hooked As Boolean
                If Not hooked Then hooked = True : AddHandler Application.Idle, Sub() ApplyAll(False)
                ApplyAll(True)
            End If
        End Sub

        Private Sub ApplyAll(force As Boolean)
            Dim s = Skin
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If force OrElse f.BackColor <> s.Back Then Apply(f, s, True)
            Next
        End Sub

        Friend Shared Sub Apply(c As Control, s As Skins.SkinContainer, top As Boolean)
            If top OrElse TypeOf c Is Button OrElse TypeOf c Is TabPage OrElse TypeOf c Is XtraBars.Ribbon.RibbonControl Then
                c.BackColor = If(TypeOf c Is Button, s.Btn, s.Back)
                c.ForeColor = s.Fore
            End If
            For Each ch As Control In c.Controls
                Apply(ch, s, False)
            Next
            c.Invalidate(True)
        End Sub
    End Class

    Public Class LookAndFeelPainters
        Private ReadOnly lf As UserLookAndFeel
        Friend Sub New(lf As UserLookAndFeel)
            Me.lf = lf
        End Sub
        Public ReadOnly Property GroupPanel As Utils.Drawing.ObjectPainter
            Get
                Return New SkinPainter(lf, 0)
            End Get
        End Property
        Public ReadOnly Property Border As Utils.Drawing.ObjectPainter
            Get
                Return New SkinPainter(lf, 1)
            End Get
        End Property
        Public ReadOnly Property Button As Utils.Drawing.ObjectPainter
            Get
                Return New SkinPainter(lf, 2)
            End Get
        End Property
    End Class

    Friend Class SkinPainter
        Inherits Utils.Drawing.ObjectPainter
        Private ReadOnly lf As UserLookAndFeel, kind As Integer
        Friend Sub New(lf As UserLookAndFeel, kind As Integer)
            Me.lf = lf : Me.kind = kind
        End Sub
        Public Overrides Sub DrawObject(e As Utils.Drawing.ObjectInfoArgs)
            Dim s = lf.Skin, g = e.Cache.Graphics, r = e.Bounds
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Select Case kind
                Case 0
                    Using b As New SolidBrush(s.Back) : g.FillRectangle(b, r) : End Using
                Case 1
                    Using p As New Pen(s.Line) : g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1) : End Using
                Case Else
                    Using b As New Drawing2D.LinearGradientBrush(r, ControlPaint.Light(s.Btn), s.Btn, 90.0F), p As New Pen(s.Line)
                        g.FillRectangle(b, r) : g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                    End Using
            End Select
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing
    Public Class GraphicsCache
        Implements IDisposable
        Public ReadOnly Property Graphics As Graphics
        Public Sub New(g As Graphics)
            Graphics = g
        End Sub
        ' The cache keeps no pens or brushes of its own; the Graphics stays the caller's.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ObjectInfoArgs
        Public Property Cache As GraphicsCache
        Public Property Bounds As Rectangle
    End Class

    Public Class StyleObjectInfoArgs
        Inherits ObjectInfoArgs
        Public Sub New(cache As GraphicsCache)
            Me.Cache = cache
        End Sub
    End Class

    Public MustInherit Class ObjectPainter
        Public MustOverride Sub DrawObject(e As ObjectInfoArgs)
    End Class
End Namespace
