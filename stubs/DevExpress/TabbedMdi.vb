' Stand-in for the DevExpress tabbed MDI manager: the parent's MDI children fill its client area and are picked by tabs.
Namespace DevExpress.XtraTabbedMdi
    Public Class XtraTabbedMdiManager
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        ''' <summary>
        ''' UseDocumentSelector is stored but never read, so no selector window appears when
        ''' switching tabs here; in DevExpress it sets whether the document selector is enabled.
        ''' </summary>
        Public Property UseDocumentSelector As Utils.DefaultBoolean
        Private parent As Form
        Private ReadOnly strip As New Panel With {.Dock = DockStyle.Top, .Height = 24, .Visible = False}
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly closer As New Button With {.Text = "×", .Dock = DockStyle.Right, .Width = 24, .FlatStyle = FlatStyle.Flat}

        Public Sub New(Optional container As System.ComponentModel.IContainer = Nothing)
            If container IsNot Nothing Then container.Add(Me)
            strip.Controls.AddRange({tabs, closer})
            AddHandler closer.Click, Sub() If tabs.SelectedTab IsNot Nothing Then CType(tabs.SelectedTab.Tag, Form).Close()
            AddHandler tabs.SelectedIndexChanged, Sub() If tabs.SelectedTab IsNot Nothing Then CType(tabs.SelectedTab.Tag, Form).Activate()
        End Sub

        Public Property MdiParent As Form
            Get
                Return parent
            End Get
            Set(value As Form)
                parent = value
                If value IsNot Nothing Then AddHandler value.MdiChildActivate, AddressOf ChildActivated
            End Set
        End Property

        Private Sub ChildActivated(sender As Object, e As EventArgs)
            Dim f = parent.ActiveMdiChild
            If f Is Nothing Then Return
            If strip.Parent Is Nothing Then
                Dim client = parent.Controls.OfType(Of MdiClient)().First()
                parent.Controls.Add(strip)
                strip.BringToFront() : client.BringToFront()
            End If
            Dim tp = tabs.TabPages.Cast(Of TabPage).FirstOrDefault(Function(t) t.Tag Is f)
            If tp Is Nothing Then
                tp = New TabPage(f.Text) With {.Tag = f}
                tabs.TabPages.Add(tp)
                f.FormBorderStyle = FormBorderStyle.None
                f.Dock = DockStyle.Fill
                AddHandler f.TextChanged, Sub() tp.Text = f.Text
                AddHandler f.FormClosed, Sub()
                                             tabs.TabPages.Remove(tp)
                                             strip.Visible = tabs.TabPages.Count > 0
                                         End Sub
            End If
            strip.Visible = True
            tabs.SelectedTab = tp
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
