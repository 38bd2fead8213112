' Stand-in for the ComponentOne print preview dialog (C1.Win.C1Preview), because the commercial library can't be had here.
' Only the members frmprintselection.designer.vb and modPrinting.vb use. The dialog shows the pages of the generated
' document as bitmaps in a scrolling pane; Print sends them to the default printer, Zoom redraws them larger or smaller.
' The other toolbar items exist because the designer names them, and stay hidden.
Imports System.Drawing
Imports System.Linq
Imports System.Windows.Forms

Namespace Global.C1.Win.C1Preview

    ''' <summary>
    ''' Builds a viewer whose C1PreviewPane turns Document.RenderPages, at 96 dpi times ZoomFactor,
    ''' into stacked PictureBoxes. The dialog refreshes them each time it becomes visible, and the
    ''' zoom buttons multiply the factor by 1.25 or 0.8 and redraw. Printing replays
    ''' Document.RenderPage page by page until PageCount is reached. None of this calls Generate, so
    ''' the document must already be generated when the dialog is shown.
    ''' </summary>
    Public Class ExporterOptions
    End Class

    Public Class PreviewExportOptions
        Public Property Content As ExporterOptions()
    End Class

    ''' <summary>The page view: one PictureBox per page, stacked, scrolling.</summary>
    Public Class C1PreviewPane
        Inherits Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Property Document As C1.C1Preview.C1PrintDocument
        Public ReadOnly Property ExportOptions As New PreviewExportOptions
        ''' <summary>
        ''' Stored but never read in this stub.
        ''' </summary>
        Public Property IntegrateExternalTools As Boolean
        Public Property ZoomFactor As Single = 1

        Public Sub New()
            AutoScroll = True
            BackColor = Color.Gray
        End Sub

        Public Sub ShowPages()
            For Each old In Controls.OfType(Of PictureBox).ToList()
                old.Image.Dispose()
                old.Dispose()
            Next
            Dim y = 10
            For Each page In Document.RenderPages(96 * ZoomFactor)
                Controls.Add(New PictureBox With {.Image = page, .SizeMode = PictureBoxSizeMode.AutoSize, .Location = New Point(10, y + AutoScrollPosition.Y)})
                y += page.Height + 10
            Next
        End Sub

        ''' <summary>
        ''' Both initialisation hooks do nothing here.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class PreviewFileToolBar
        Public ReadOnly Property Open As New ToolStripButton("Öffnen")
        Public ReadOnly Property PageSetup As New ToolStripButton("Seite einrichten")
        Public ReadOnly Property Print As New ToolStripButton("Drucken")
        Public ReadOnly Property Reflow As New ToolStripButton("Neu umbrechen")
        Public ReadOnly Property Save As New ToolStripButton("Speichern")
    End Class

    Public Class PreviewNavigationToolBar
        Public ReadOnly Property GoFirst As New ToolStripButton("|<")
        Public ReadOnly Property GoPrev As New ToolStripButton("<")
        Public ReadOnly Property GoNext As New ToolStripButton(">")
        Public ReadOnly Property GoLast As New ToolStripButton(">|")
        Public ReadOnly Property HistoryPrev As New ToolStripButton("Zurück")
        Public ReadOnly Property HistoryNext As New ToolStripButton("Vor")
    End Class

    Public Class PreviewPageToolBar
        Public ReadOnly Property [Single] As New ToolStripButton("Einzelseite")
        Public ReadOnly Property Continuous As New ToolStripButton("Fortlaufend")
        Public ReadOnly Property Facing As New ToolStripButton("Doppelseite")
        Public ReadOnly Property FacingContinuous As New ToolStripButton("Doppelseite fortlaufend")
    End Class

    Public Class PreviewTextToolBar
        Public ReadOnly Property Hand As New ToolStripButton("Hand")
        Public ReadOnly Property SelectText As New ToolStripButton("Text markieren")
        Public ReadOnly Property Find As New ToolStripButton("Suchen")
    End Class

    Public Class PreviewZoomToolBar
        Public ReadOnly Property ZoomOut As New ToolStripButton("-")
        Public ReadOnly Property ZoomIn As New ToolStripButton("+")
        Public ReadOnly Property ZoomTool As New ToolStripDropDownButton("Zoom")
        Public ReadOnly Property ZoomInTool As New ToolStripMenuItem("Vergrößern")
        Public ReadOnly Property ZoomOutTool As New ToolStripMenuItem("Verkleinern")
    End Class

    Public Class PreviewToolBars
        Public ReadOnly Property File As New PreviewFileToolBar
        Public ReadOnly Property Navigation As New PreviewNavigationToolBar
        Public ReadOnly Property Page As New PreviewPageToolBar
        Public ReadOnly Property Text As New PreviewTextToolBar
        Public ReadOnly Property Zoom As New PreviewZoomToolBar
    End Class

    Public Class C1PrintPreviewControl
        Inherits Panel

        Public ReadOnly Property PreviewPane As New C1PreviewPane
        Public ReadOnly Property ToolBars As New PreviewToolBars
        Private ReadOnly _strip As New ToolStrip

        Public Sub New()
            With ToolBars
                _strip.Items.AddRange(New ToolStripItem() {.File.Open, .File.Save, .File.PageSetup, .File.Print, .File.Reflow,
                    .Navigation.GoFirst, .Navigation.GoPrev, .Navigation.GoNext, .Navigation.GoLast, .Navigation.HistoryPrev, .Navigation.HistoryNext,
                    .Page.Single, .Page.Continuous, .Page.Facing, .Page.FacingContinuous, .Text.Hand, .Text.SelectText, .Text.Find,
                    .Zoom.ZoomOut, .Zoom.ZoomIn, .Zoom.ZoomTool})
                For Each item As ToolStripItem In _strip.Items
                    item.Visible = False
                Next
                For Each item In New ToolStripItem() {.File.Print, .Zoom.ZoomOut, .Zoom.ZoomIn, .Zoom.ZoomTool}
                    item.Visible = True
                Next
                AddHandler .File.Print.Click, AddressOf PrintPages
                AddHandler .Zoom.ZoomIn.Click, Sub() SetZoom(1.25F)
                AddHandler .Zoom.ZoomInTool.Click, Sub() SetZoom(1.25F)
                AddHandler .Zoom.ZoomOut.Click, Sub() SetZoom(0.8F)
                AddHandler .Zoom.ZoomOutTool.Click, Sub() SetZoom(0.8F)
            End With
            PreviewPane.Dock = DockStyle.Fill
            _strip.Dock = DockStyle.Top
            Controls.Add(PreviewPane)
            Controls.Add(_strip)
        End Sub

        Private Sub SetZoom(factor As Single)
            PreviewPane.ZoomFactor *= factor
            PreviewPane.ShowPages()
        End Sub

        ''' <summary>Prints every page of the document on the default printer.</summary>
        Private Sub PrintPages(sender As Object, e As EventArgs)
            Dim doc = PreviewPane.Document
            Dim pageIndex = 0
            Try
                Using pd As New System.Drawing.Printing.PrintDocument
                    pd.DefaultPageSettings.Landscape = doc.PageLayout.PageSettings.Landscape
                    AddHandler pd.PrintPage, Sub(s, pe)
                                                 doc.RenderPage(pageIndex, pe.Graphics)
                                                 pageIndex += 1
                                                 pe.HasMorePages = pageIndex < doc.PageCount
                                             End Sub
                    pd.Print()
                End Using
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Drucken", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End Sub
    End Class

    ''' <summary>Modal preview of PrintPreviewControl.PreviewPane.Document; the pages are drawn each time it is shown.</summary>
    Public Class C1PrintPreviewDialog
        Inherits Form

        Public ReadOnly Property PrintPreviewControl As New C1PrintPreviewControl

        Public Sub New()
            PrintPreviewControl.Dock = DockStyle.Fill
            Controls.Add(PrintPreviewControl)
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then PrintPreviewControl.PreviewPane.ShowPages()
        End Sub
    End Class

End Namespace
