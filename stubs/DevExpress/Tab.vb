' Stand-in for the DevExpress XtraTab page control, on a Windows Forms TabControl.
Namespace DevExpress.XtraTab
    ''' <summary>
    ''' Exposes the selected tab of a Windows Forms TabControl as an XtraTabPage, giving Nothing for
    ''' any other page.
    ''' </summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage
    End Class
End Namespace
