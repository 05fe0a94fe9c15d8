<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fmReport
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmReport))
        Me.crPreview = New C1.Win.C1Preview.C1PrintPreviewControl()
        Me.prtDoc = New System.Drawing.Printing.PrintDocument()
        CType(Me.crPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.crPreview.PreviewPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.crPreview.SuspendLayout()
        Me.SuspendLayout()
        '
        'crPreview
        '
        Me.crPreview.AvailablePreviewActions = CType(((((((((((((C1.Win.C1Preview.C1PreviewActionFlags.Zoom Or C1.Win.C1Preview.C1PreviewActionFlags.Pagination) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.HistoryNavigation) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.Select) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.FileSave) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.Find) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.LogicalPage) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.PageBackground) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.Thumbnails) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.PageSetup) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.Print) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.FileOpen) _
            Or C1.Win.C1Preview.C1PreviewActionFlags.Reflow), C1.Win.C1Preview.C1PreviewActionFlags)
        Me.crPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crPreview.ImageSet = C1.Win.C1Preview.ImageSetEnum.Color_24
        Me.crPreview.Location = New System.Drawing.Point(0, 0)
        Me.crPreview.Name = "crPreview"
        Me.crPreview.NavigationPanelVisible = False
        '
        'crPreview.PreviewOutlineView
        '
        Me.crPreview.PreviewOutlineView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crPreview.PreviewOutlineView.Location = New System.Drawing.Point(0, 0)
        Me.crPreview.PreviewOutlineView.Name = "OutlineView"
        Me.crPreview.PreviewOutlineView.Size = New System.Drawing.Size(165, 427)
        Me.crPreview.PreviewOutlineView.TabIndex = 0
        '
        'crPreview.PreviewPane
        '
        Me.crPreview.PreviewPane.ExportOptions.Content = New C1.Win.C1Preview.ExporterOptions() {New C1.Win.C1Preview.ExporterOptions("C1dExportProvider", "C1.C1Preview.Export.C1dOptionsForm", False, True, False), New C1.Win.C1Preview.ExporterOptions("RtfExportProvider", "C1.C1Preview.Export.RtfOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("DocxExportProvider", "C1.C1Preview.Export.DocxOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("XlsExportProvider", "C1.C1Preview.Export.XlsOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("XlsxExportProvider", "C1.C1Preview.Export.XlsxOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("EmfExportProvider", "C1.C1Preview.Export.EmfOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("GifExportProvider", "C1.C1Preview.Export.ImagesOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("HtmlExportProvider", "C1.C1Preview.Export.HtmlOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("XpsExportProvider", "C1.C1Preview.Export.DefaultExportOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("C1dxExportProvider", "C1.C1Preview.Export.C1dOptionsForm", False, True, False), New C1.Win.C1Preview.ExporterOptions("C1dbExportProvider", "C1.C1Preview.Export.C1dOptionsForm", False, True, False), New C1.Win.C1Preview.ExporterOptions("C1mdxExportProvider", "C1.C1Preview.Export.C1mdxOptionsForm", False, True, False), New C1.Win.C1Preview.ExporterOptions("ReportHTMLExportProvider", "C1.C1Preview.Export.ReportHtmlOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("ReportRTFExportProvider", "C1.C1Preview.Export.ReportRtfOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("ReportTextExportProvider", "C1.C1Preview.Export.ReportTextOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("ReportMetafileExportProvider", "C1.C1Preview.Export.DefaultExportOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("ReportExcelExportProvider", "C1.C1Preview.Export.DefaultExportOptionsForm", False, True, True), New C1.Win.C1Preview.ExporterOptions("ReportOpenXmlExportProvider", "C1.C1Preview.Export.DefaultExportOptionsForm", False, True, True)}
        Me.crPreview.PreviewPane.IntegrateExternalTools = True
        Me.crPreview.PreviewPane.TabIndex = 0
        '
        'crPreview.PreviewTextSearchPanel
        '
        Me.crPreview.PreviewTextSearchPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.crPreview.PreviewTextSearchPanel.Location = New System.Drawing.Point(530, 0)
        Me.crPreview.PreviewTextSearchPanel.MinimumSize = New System.Drawing.Size(200, 240)
        Me.crPreview.PreviewTextSearchPanel.Name = "PreviewTextSearchPanel"
        Me.crPreview.PreviewTextSearchPanel.Size = New System.Drawing.Size(200, 453)
        Me.crPreview.PreviewTextSearchPanel.TabIndex = 0
        Me.crPreview.PreviewTextSearchPanel.Visible = False
        '
        'crPreview.PreviewThumbnailView
        '
        Me.crPreview.PreviewThumbnailView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crPreview.PreviewThumbnailView.Location = New System.Drawing.Point(0, 0)
        Me.crPreview.PreviewThumbnailView.Name = "ThumbnailView"
        Me.crPreview.PreviewThumbnailView.Size = New System.Drawing.Size(165, 427)
        Me.crPreview.PreviewThumbnailView.TabIndex = 0
        Me.crPreview.PreviewThumbnailView.UseImageAsThumbnail = False
        Me.crPreview.Size = New System.Drawing.Size(976, 669)
        Me.crPreview.TabIndex = 1
        Me.crPreview.Text = "C1PrintPreviewControl1"
        '
        'crPreview.ToolBars.File.Open
        '
        Me.crPreview.ToolBars.File.Open.Image = CType(resources.GetObject("crPreview.ToolBars.File.Open.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.File.Open.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.File.Open.Name = "btnFileOpen"
        Me.crPreview.ToolBars.File.Open.Size = New System.Drawing.Size(32, 22)
        Me.crPreview.ToolBars.File.Open.Tag = "C1PreviewActionEnum.FileOpen"
        Me.crPreview.ToolBars.File.Open.ToolTipText = "Open File"
        Me.crPreview.ToolBars.File.Open.Visible = False
        '
        'crPreview.ToolBars.File.PageSetup
        '
        Me.crPreview.ToolBars.File.PageSetup.Image = CType(resources.GetObject("crPreview.ToolBars.File.PageSetup.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.File.PageSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.File.PageSetup.Name = "btnPageSetup"
        Me.crPreview.ToolBars.File.PageSetup.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.File.PageSetup.Tag = "C1PreviewActionEnum.PageSetup"
        Me.crPreview.ToolBars.File.PageSetup.ToolTipText = "Page Setup"
        '
        'crPreview.ToolBars.File.Print
        '
        Me.crPreview.ToolBars.File.Print.Image = CType(resources.GetObject("crPreview.ToolBars.File.Print.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.File.Print.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.File.Print.Name = "btnPrint"
        Me.crPreview.ToolBars.File.Print.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.File.Print.Tag = "C1PreviewActionEnum.Print"
        Me.crPreview.ToolBars.File.Print.ToolTipText = "Print"
        '
        'crPreview.ToolBars.File.Reflow
        '
        Me.crPreview.ToolBars.File.Reflow.Image = CType(resources.GetObject("crPreview.ToolBars.File.Reflow.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.File.Reflow.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.File.Reflow.Name = "btnReflow"
        Me.crPreview.ToolBars.File.Reflow.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.File.Reflow.Tag = "C1PreviewActionEnum.Reflow"
        Me.crPreview.ToolBars.File.Reflow.ToolTipText = "Reflow"
        '
        'crPreview.ToolBars.File.Save
        '
        Me.crPreview.ToolBars.File.Save.Image = CType(resources.GetObject("crPreview.ToolBars.File.Save.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.File.Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.File.Save.Name = "btnFileSave"
        Me.crPreview.ToolBars.File.Save.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.File.Save.Tag = "C1PreviewActionEnum.FileSave"
        Me.crPreview.ToolBars.File.Save.ToolTipText = "Save File"
        '
        'crPreview.ToolBars.Navigation.GoFirst
        '
        Me.crPreview.ToolBars.Navigation.GoFirst.Image = CType(resources.GetObject("crPreview.ToolBars.Navigation.GoFirst.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Navigation.GoFirst.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Navigation.GoFirst.Name = "btnGoFirst"
        Me.crPreview.ToolBars.Navigation.GoFirst.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Navigation.GoFirst.Tag = "C1PreviewActionEnum.GoFirst"
        Me.crPreview.ToolBars.Navigation.GoFirst.ToolTipText = "Go To First Page"
        '
        'crPreview.ToolBars.Navigation.GoLast
        '
        Me.crPreview.ToolBars.Navigation.GoLast.Image = CType(resources.GetObject("crPreview.ToolBars.Navigation.GoLast.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Navigation.GoLast.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Navigation.GoLast.Name = "btnGoLast"
        Me.crPreview.ToolBars.Navigation.GoLast.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Navigation.GoLast.Tag = "C1PreviewActionEnum.GoLast"
        Me.crPreview.ToolBars.Navigation.GoLast.ToolTipText = "Go To Last Page"
        '
        'crPreview.ToolBars.Navigation.GoNext
        '
        Me.crPreview.ToolBars.Navigation.GoNext.Image = CType(resources.GetObject("crPreview.ToolBars.Navigation.GoNext.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Navigation.GoNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Navigation.GoNext.Name = "btnGoNext"
        Me.crPreview.ToolBars.Navigation.GoNext.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Navigation.GoNext.Tag = "C1PreviewActionEnum.GoNext"
        Me.crPreview.ToolBars.Navigation.GoNext.ToolTipText = "Go To Next Page"
        '
        'crPreview.ToolBars.Navigation.GoPrev
        '
        Me.crPreview.ToolBars.Navigation.GoPrev.Image = CType(resources.GetObject("crPreview.ToolBars.Navigation.GoPrev.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Navigation.GoPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Navigation.GoPrev.Name = "btnGoPrev"
        Me.crPreview.ToolBars.Navigation.GoPrev.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Navigation.GoPrev.Tag = "C1PreviewActionEnum.GoPrev"
        Me.crPreview.ToolBars.Navigation.GoPrev.ToolTipText = "Go To Previous Page"
        '
        'crPreview.ToolBars.Navigation.HistoryNext
        '
        Me.crPreview.ToolBars.Navigation.HistoryNext.Image = CType(resources.GetObject("crPreview.ToolBars.Navigation.HistoryNext.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Navigation.HistoryNext.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Navigation.HistoryNext.Name = "btnHistoryNext"
        Me.crPreview.ToolBars.Navigation.HistoryNext.Size = New System.Drawing.Size(32, 22)
        Me.crPreview.ToolBars.Navigation.HistoryNext.Tag = "C1PreviewActionEnum.HistoryNext"
        Me.crPreview.ToolBars.Navigation.HistoryNext.ToolTipText = "Next View"
        '
        'crPreview.ToolBars.Navigation.HistoryPrev
        '
        Me.crPreview.ToolBars.Navigation.HistoryPrev.Image = CType(resources.GetObject("crPreview.ToolBars.Navigation.HistoryPrev.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Navigation.HistoryPrev.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Navigation.HistoryPrev.Name = "btnHistoryPrev"
        Me.crPreview.ToolBars.Navigation.HistoryPrev.Size = New System.Drawing.Size(32, 22)
        Me.crPreview.ToolBars.Navigation.HistoryPrev.Tag = "C1PreviewActionEnum.HistoryPrev"
        Me.crPreview.ToolBars.Navigation.HistoryPrev.ToolTipText = "Previous View"
        '
        'crPreview.ToolBars.Navigation.ToolTipPageNo
        '
        Me.crPreview.ToolBars.Navigation.ToolTipPageNo = Nothing
        '
        'crPreview.ToolBars.Page.Continuous
        '
        Me.crPreview.ToolBars.Page.Continuous.Checked = True
        Me.crPreview.ToolBars.Page.Continuous.CheckState = System.Windows.Forms.CheckState.Checked
        Me.crPreview.ToolBars.Page.Continuous.Image = CType(resources.GetObject("crPreview.ToolBars.Page.Continuous.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Page.Continuous.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Page.Continuous.Name = "btnPageContinuous"
        Me.crPreview.ToolBars.Page.Continuous.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Page.Continuous.Tag = "C1PreviewActionEnum.PageContinuous"
        Me.crPreview.ToolBars.Page.Continuous.ToolTipText = "Continuous View"
        '
        'crPreview.ToolBars.Page.Facing
        '
        Me.crPreview.ToolBars.Page.Facing.Image = CType(resources.GetObject("crPreview.ToolBars.Page.Facing.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Page.Facing.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Page.Facing.Name = "btnPageFacing"
        Me.crPreview.ToolBars.Page.Facing.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Page.Facing.Tag = "C1PreviewActionEnum.PageFacing"
        Me.crPreview.ToolBars.Page.Facing.ToolTipText = "Pages Facing View"
        '
        'crPreview.ToolBars.Page.FacingContinuous
        '
        Me.crPreview.ToolBars.Page.FacingContinuous.Image = CType(resources.GetObject("crPreview.ToolBars.Page.FacingContinuous.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Page.FacingContinuous.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Page.FacingContinuous.Name = "btnPageFacingContinuous"
        Me.crPreview.ToolBars.Page.FacingContinuous.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Page.FacingContinuous.Tag = "C1PreviewActionEnum.PageFacingContinuous"
        Me.crPreview.ToolBars.Page.FacingContinuous.ToolTipText = "Pages Facing Continuous View"
        '
        'crPreview.ToolBars.Page.Single
        '
        Me.crPreview.ToolBars.Page.Single.Image = CType(resources.GetObject("crPreview.ToolBars.Page.Single.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Page.Single.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Page.Single.Name = "btnPageSingle"
        Me.crPreview.ToolBars.Page.Single.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Page.Single.Tag = "C1PreviewActionEnum.PageSingle"
        Me.crPreview.ToolBars.Page.Single.ToolTipText = "Single Page View"
        '
        'crPreview.ToolBars.Text.Find
        '
        Me.crPreview.ToolBars.Text.Find.Image = CType(resources.GetObject("crPreview.ToolBars.Text.Find.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Text.Find.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Text.Find.Name = "btnFind"
        Me.crPreview.ToolBars.Text.Find.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Text.Find.Tag = "C1PreviewActionEnum.Find"
        Me.crPreview.ToolBars.Text.Find.ToolTipText = "Find Text"
        '
        'crPreview.ToolBars.Text.Hand
        '
        Me.crPreview.ToolBars.Text.Hand.Checked = True
        Me.crPreview.ToolBars.Text.Hand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.crPreview.ToolBars.Text.Hand.Image = CType(resources.GetObject("crPreview.ToolBars.Text.Hand.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Text.Hand.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Text.Hand.Name = "btnHandTool"
        Me.crPreview.ToolBars.Text.Hand.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Text.Hand.Tag = "C1PreviewActionEnum.HandTool"
        Me.crPreview.ToolBars.Text.Hand.ToolTipText = "Hand Tool"
        '
        'crPreview.ToolBars.Text.SelectText
        '
        Me.crPreview.ToolBars.Text.SelectText.Image = CType(resources.GetObject("crPreview.ToolBars.Text.SelectText.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Text.SelectText.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Text.SelectText.Name = "btnSelectTextTool"
        Me.crPreview.ToolBars.Text.SelectText.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Text.SelectText.Tag = "C1PreviewActionEnum.SelectTextTool"
        Me.crPreview.ToolBars.Text.SelectText.ToolTipText = "Text Select Tool"
        Me.crPreview.ToolBars.Text.SelectText.Visible = False
        '
        'crPreview.ToolBars.Zoom.ToolTipZoomFactor
        '
        Me.crPreview.ToolBars.Zoom.ToolTipZoomFactor = Nothing
        '
        'crPreview.ToolBars.Zoom.ZoomIn
        '
        Me.crPreview.ToolBars.Zoom.ZoomIn.Image = CType(resources.GetObject("crPreview.ToolBars.Zoom.ZoomIn.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Zoom.ZoomIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Zoom.ZoomIn.Name = "btnZoomIn"
        Me.crPreview.ToolBars.Zoom.ZoomIn.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Zoom.ZoomIn.Tag = "C1PreviewActionEnum.ZoomIn"
        Me.crPreview.ToolBars.Zoom.ZoomIn.ToolTipText = "Zoom In"
        '
        'crPreview.ToolBars.Zoom.ZoomOut
        '
        Me.crPreview.ToolBars.Zoom.ZoomOut.Image = CType(resources.GetObject("crPreview.ToolBars.Zoom.ZoomOut.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Zoom.ZoomOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Zoom.ZoomOut.Name = "btnZoomOut"
        Me.crPreview.ToolBars.Zoom.ZoomOut.Size = New System.Drawing.Size(23, 22)
        Me.crPreview.ToolBars.Zoom.ZoomOut.Tag = "C1PreviewActionEnum.ZoomOut"
        Me.crPreview.ToolBars.Zoom.ZoomOut.ToolTipText = "Zoom Out"
        '
        'crPreview.ToolBars.Zoom.ZoomTool
        '
        Me.crPreview.ToolBars.Zoom.ZoomTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.crPreview.ToolBars.Zoom.ZoomInTool, Me.crPreview.ToolBars.Zoom.ZoomOutTool})
        Me.crPreview.ToolBars.Zoom.ZoomTool.Image = CType(resources.GetObject("crPreview.ToolBars.Zoom.ZoomTool.Image"), System.Drawing.Image)
        Me.crPreview.ToolBars.Zoom.ZoomTool.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.crPreview.ToolBars.Zoom.ZoomTool.Name = "btnZoomTool"
        Me.crPreview.ToolBars.Zoom.ZoomTool.Size = New System.Drawing.Size(32, 22)
        Me.crPreview.ToolBars.Zoom.ZoomTool.Tag = "C1PreviewActionEnum.ZoomInTool"
        Me.crPreview.ToolBars.Zoom.ZoomTool.ToolTipText = "Zoom In Tool"
        '
        'fmReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 669)
        Me.Controls.Add(Me.crPreview)
        Me.KeyPreview = True
        Me.Name = "fmReport"
        Me.Text = "보고서 미리보기"
        Me.TopMost = True
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.crPreview.PreviewPane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.crPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.crPreview.ResumeLayout(False)
        Me.crPreview.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents crPreview As C1.Win.C1Preview.C1PrintPreviewControl
    Friend WithEvents prtDoc As System.Drawing.Printing.PrintDocument
End Class
