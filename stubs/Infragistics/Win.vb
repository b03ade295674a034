' Stand-in for the shared Infragistics.Win types the forms use: DefaultableBoolean, ValueList, the grid's row selector style and the print preview dialog.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Infragistics.Win
    Public Enum DefaultableBoolean
        [Default] = 0
        [True]
        [False]
    End Enum

    Public Class ValueList
        Public ReadOnly Property ValueListItems As New List(Of ValueListItem)
    End Class

    Public Class ValueListItem
        Public ReadOnly Property DataValue As Object
        Public Sub New(dataValue As Object)
            Me.DataValue = dataValue
        End Sub
        Public ReadOnly Property DisplayText As String
            Get
                Return If(DataValue Is Nothing, "", DataValue.ToString)
            End Get
        End Property
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinGrid
    Public Enum RowSelectorHeaderStyle
        SeparateElement
    End Enum
End Namespace

Namespace Infragistics.Win.Printing
    ' The document's pages one under another, drawn without an installed printer, with Print and Close buttons.
    Public Class UltraPrintPreviewDialog
        Inherits Form
        Private ReadOnly _pages As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
        Public Property Document As PrintDocument

        Public Sub New(container As IContainer)
            container?.Add(Me)
            Text = "Print Preview"
            Size = New Size(1000, 750)
            Dim bar As New ToolStrip
            bar.Items.Add("Print", Nothing, AddressOf PrintNow)
            bar.Items.Add("Close", Nothing, Sub() Close())
            Controls.Add(_pages)
            Controls.Add(bar)
        End Sub

        Private Sub PrintNow(sender As Object, e As EventArgs)
            Try
                Document.Print()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            ' Pages appear only when Document is an UltraGanttViewPrintDocument, taken from its
            ' PreviewPages. Any other PrintDocument leaves the preview empty, unlike the library
            ' dialog, which previews any document.
            Dim d = TryCast(Document, UltraWinGanttView.UltraGanttViewPrintDocument)
            If Not Visible OrElse d Is Nothing Then Return
            _pages.Controls.Clear()
            For Each b In d.PreviewPages
                _pages.Controls.Add(New PictureBox With {.Image = b, .SizeMode = PictureBoxSizeMode.AutoSize, .Margin = New Padding(10)})
            Next
        End Sub
    End Class
End Namespace
