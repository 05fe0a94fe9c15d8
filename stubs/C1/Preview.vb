' Stands in for ComponentOne C1Preview (C1.Win.C1Preview.C1PrintPreviewControl, C1PreviewPane): a
' tool bar over a pane that shows a PrintDocument (or a C1Report's Document) in a Windows Forms
' PrintPreviewControl.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace C1.Win.C1Preview

    <Flags>
    Public Enum C1PreviewActionFlags
        None = 0
        FileOpen = 1
        FileSave = 2
        PageSetup = 4
        Print = 8
        Reflow = 16
        Pagination = 32
        HistoryNavigation = 64
        LogicalPage = 128
        PageBackground = 256
        Find = 512
        [Select] = 1024
        Zoom = 2048
        Thumbnails = 4096
    End Enum

    Public Enum ImageSetEnum
        Color_24
    End Enum

    ''' <summary>
    ''' Only two zoom modes exist here. ComponentOne's enum has more, such as fitting the page
    ''' width.
    ''' </summary>
    Public Enum ZoomModeEnum
        ''' <summary>Keeps the zoom factor as it is (100 % until the tool bar changes it).</summary>
        Custom
        ''' <summary>Fits the whole page into the pane.</summary>
        WholePage
    End Enum

    Public Class ExporterOptions
        Public Sub New(providerName As String, optionsFormTypeName As String, b1 As Boolean, b2 As Boolean, b3 As Boolean)
            Me.ProviderName = providerName
            Me.OptionsFormTypeName = optionsFormTypeName
        End Sub
        Public ReadOnly Property ProviderName As String
        Public ReadOnly Property OptionsFormTypeName As String
    End Class

    Public Class ExportOptions
        ''' <summary>The export formats offered; the stand-in exports nothing and only keeps the list.</summary>
        Public Property Content As ExporterOptions()
    End Class

    ''' <summary>Shows a PrintDocument's pages; counts them while they are drawn so GoLast can find the end.</summary>
    Public Class C1PreviewPane
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly View As New PrintPreviewControl With {.Dock = DockStyle.Fill, .Zoom = 1.0, .AutoZoom = True}
        Private mDocument As PrintDocument
        Private mZoomMode As ZoomModeEnum = ZoomModeEnum.WholePage
        Friend PageCount As Integer

        Public Sub New()
            Controls.Add(View)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property ExportOptions As New ExportOptions
        Public Property IntegrateExternalTools As Boolean

        Public Property ZoomMode As ZoomModeEnum
            Get
                Return mZoomMode
            End Get
            Set(value As ZoomModeEnum)
                mZoomMode = value
                View.AutoZoom = (value = ZoomModeEnum.WholePage)
            End Set
        End Property

        Public Property Document As PrintDocument
            Get
                Return mDocument
            End Get
            Set(value As PrintDocument)
                If mDocument IsNot Nothing Then
                    RemoveHandler mDocument.BeginPrint, AddressOf CountReset
                    RemoveHandler mDocument.PrintPage, AddressOf CountPage
                End If
                mDocument = value
                If value IsNot Nothing Then
                    AddHandler value.BeginPrint, AddressOf CountReset
                    AddHandler value.PrintPage, AddressOf CountPage
                End If
                View.StartPage = 0
                View.Document = value
                View.InvalidatePreview()
            End Set
        End Property

        Private Sub CountReset(sender As Object, e As PrintEventArgs)
            PageCount = 0
        End Sub
        Private Sub CountPage(sender As Object, e As PrintPageEventArgs)
            PageCount += 1
        End Sub
    End Class

    Public Class PreviewThumbnailView
        Inherits Panel
        Public Property UseImageAsThumbnail As Boolean
    End Class

    Public Class C1PrintPreviewControl
        Inherits UserControl
        Implements ISupportInitialize

        Private ReadOnly mStrip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private mDocument As Object

        Public Sub New()
            ToolBars = New ToolBars(Me)
            Controls.Add(PreviewPane)
            PreviewPane.Dock = DockStyle.Fill
            PreviewTextSearchPanel.Visible = False
            Controls.Add(PreviewTextSearchPanel)
            PreviewNavigationPanel.Dock = DockStyle.Left
            PreviewNavigationPanel.Controls.Add(PreviewOutlineView)
            PreviewNavigationPanel.Controls.Add(PreviewThumbnailView)
            Controls.Add(PreviewNavigationPanel)
            mStrip.Items.AddRange(ToolBars.Items)
            Controls.Add(mStrip)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property PreviewPane As New C1PreviewPane
        Public ReadOnly Property ToolBars As ToolBars
        ''' <summary>Side panel (outline and thumbnail views); they stay empty in the stand-in.</summary>
        Public ReadOnly Property PreviewNavigationPanel As New Panel With {.Width = 170}
        Public ReadOnly Property PreviewOutlineView As New Panel
        Public ReadOnly Property PreviewThumbnailView As New PreviewThumbnailView
        Public ReadOnly Property PreviewTextSearchPanel As New Panel
        ''' <summary>
        ''' AvailablePreviewActions is stored but never read. The tool bar shows the same buttons
        ''' whatever flags are set, whereas ComponentOne's control enables actions by these flags.
        ''' </summary>
        Public Property AvailablePreviewActions As C1PreviewActionFlags
        Public Property ImageSet As ImageSetEnum

        Public Property NavigationPanelVisible As Boolean
            Get
                Return PreviewNavigationPanel.Visible
            End Get
            Set(value As Boolean)
                PreviewNavigationPanel.Visible = value
            End Set
        End Property

        ''' <summary>A PrintDocument, or a C1Report (its Document is shown), or Nothing.</summary>
        Public Property Document As Object
            Get
                Return mDocument
            End Get
            Set(value As Object)
                Dim report As C1.C1Report.C1Report = TryCast(value, C1.C1Report.C1Report)
                ' Anything that is neither a C1Report nor a PrintDocument fails this cast with
                ' InvalidCastException. ComponentOne's control also previews its own document
                ' types, such as C1PrintDocument.
                PreviewPane.Document = If(report IsNot Nothing, report.Document, CType(value, PrintDocument))
                mDocument = value
            End Set
        End Property

        Friend ReadOnly Property View As PrintPreviewControl
            Get
                Return PreviewPane.View
            End Get
        End Property

        Friend Sub PrintDocument()
            Dim doc As PrintDocument = PreviewPane.Document
            If doc Is Nothing Then Return
            Using dlg As New PrintDialog With {.Document = doc, .UseEXDialog = True}
                If dlg.ShowDialog(Me) = DialogResult.OK Then
                    doc.PrintController = New StandardPrintController ' Mono's preview leaves its own on the document
                    doc.Print()
                End If
            End Using
        End Sub

        Friend Sub PageSetup()
            Dim doc As PrintDocument = PreviewPane.Document
            If doc Is Nothing Then Return
            Using dlg As New PageSetupDialog With {.Document = doc}
                If dlg.ShowDialog(Me) = DialogResult.OK Then View.InvalidatePreview()
            End Using
        End Sub

        Friend Sub GoToPage(page As Integer)
            View.StartPage = Math.Max(0, Math.Min(page, PreviewPane.PageCount - 1))
        End Sub

        Friend Sub SetZoom(factor As Double)
            PreviewPane.ZoomMode = ZoomModeEnum.Custom
            View.Zoom = Math.Max(0.1, Math.Min(View.Zoom * factor, 5.0))
        End Sub

        Friend Sub SetLayout(button As ToolStripButton, columns As Integer, rows As Integer)
            For Each b As ToolStripButton In {ToolBars.Page.Single, ToolBars.Page.Facing, ToolBars.Page.Continuous, ToolBars.Page.FacingContinuous}
                b.Checked = (b Is button)
            Next
            View.Columns = columns
            View.Rows = rows
        End Sub
    End Class

    ''' <summary>The tool bar's buttons, in groups. Open, Save, Find, SelectText, Hand and the history
    ''' buttons have no stand-in behaviour and stay hidden.</summary>
    Public Class ToolBars
        Public ReadOnly File As New FileToolBar
        Public ReadOnly Navigation As New NavigationToolBar
        Public ReadOnly Page As New PageToolBar
        Public ReadOnly Text As New TextToolBar
        Public ReadOnly Zoom As New ZoomToolBar

        Friend Sub New(owner As C1PrintPreviewControl)
            AddHandler File.Print.Click, Sub() owner.PrintDocument()
            AddHandler File.PageSetup.Click, Sub() owner.PageSetup()
            AddHandler File.Reflow.Click, Sub() owner.View.InvalidatePreview()
            AddHandler Navigation.GoFirst.Click, Sub() owner.GoToPage(0)
            AddHandler Navigation.GoPrev.Click, Sub() owner.GoToPage(owner.View.StartPage - 1)
            AddHandler Navigation.GoNext.Click, Sub() owner.GoToPage(owner.View.StartPage + 1)
            ' The last page is known only from the pages counted during the last rendering. If
            ' nothing has been drawn, PageCount is 0, so GoToPage(-1) clamps to page 0.
            ' ComponentOne's pane knows its page count directly.
            AddHandler Navigation.GoLast.Click, Sub() owner.GoToPage(owner.PreviewPane.PageCount - 1)
            AddHandler Page.Single.Click, Sub() owner.SetLayout(Page.Single, 1, 1)
            AddHandler Page.Facing.Click, Sub() owner.SetLayout(Page.Facing, 2, 1)
            AddHandler Page.Continuous.Click, Sub() owner.SetLayout(Page.Continuous, 1, 2)
            AddHandler Page.FacingContinuous.Click, Sub() owner.SetLayout(Page.FacingContinuous, 2, 2)
            AddHandler Zoom.ZoomIn.Click, Sub() owner.SetZoom(1.25)
            AddHandler Zoom.ZoomOut.Click, Sub() owner.SetZoom(0.8)
            AddHandler Zoom.ZoomInTool.Click, Sub() owner.SetZoom(1.25)
            AddHandler Zoom.ZoomOutTool.Click, Sub() owner.SetZoom(0.8)
            AddHandler Zoom.ZoomTool.ButtonClick, Sub() owner.PreviewPane.ZoomMode = ZoomModeEnum.WholePage
            For Each item As ToolStripItem In {File.Open, File.Save, Text.Find, Text.SelectText, Text.Hand, Navigation.HistoryPrev, Navigation.HistoryNext}
                item.Visible = False
            Next
        End Sub

        Friend ReadOnly Property Items As ToolStripItem()
            Get
                Return {File.Open, File.Save, File.Print, File.PageSetup, File.Reflow, New ToolStripSeparator,
                        Navigation.GoFirst, Navigation.GoPrev, Navigation.GoNext, Navigation.GoLast, Navigation.HistoryPrev, Navigation.HistoryNext, New ToolStripSeparator,
                        Page.Single, Page.Continuous, Page.Facing, Page.FacingContinuous, New ToolStripSeparator,
                        Text.Hand, Text.SelectText, Text.Find, New ToolStripSeparator,
                        Zoom.ZoomOut, Zoom.ZoomIn, Zoom.ZoomTool}
            End Get
        End Property
    End Class

    Public Class FileToolBar
        Public ReadOnly Open As New ToolStripButton("Open")
        Public ReadOnly Save As New ToolStripButton("Save")
        Public ReadOnly Print As New ToolStripButton("Print")
        Public ReadOnly PageSetup As New ToolStripButton("Page Setup")
        Public ReadOnly Reflow As New ToolStripButton("Reflow")
    End Class

    Public Class NavigationToolBar
        Public ReadOnly GoFirst As New ToolStripButton("|<")
        Public ReadOnly GoPrev As New ToolStripButton("<")
        Public ReadOnly GoNext As New ToolStripButton(">")
        Public ReadOnly GoLast As New ToolStripButton(">|")
        Public ReadOnly HistoryPrev As New ToolStripButton("Back")
        Public ReadOnly HistoryNext As New ToolStripButton("Forward")
        Public Property ToolTipPageNo As String
    End Class

    Public Class PageToolBar
        Public ReadOnly [Single] As New ToolStripButton("1")
        Public ReadOnly Continuous As New ToolStripButton("1+")
        Public ReadOnly Facing As New ToolStripButton("2")
        Public ReadOnly FacingContinuous As New ToolStripButton("2+")
    End Class

    Public Class TextToolBar
        Public ReadOnly Hand As New ToolStripButton("Hand")
        Public ReadOnly SelectText As New ToolStripButton("Select")
        Public ReadOnly Find As New ToolStripButton("Find")
    End Class

    Public Class ZoomToolBar
        Public ReadOnly ZoomIn As New ToolStripButton("+")
        Public ReadOnly ZoomOut As New ToolStripButton("-")
        ''' <summary>Click fits the whole page; its drop-down holds ZoomInTool and ZoomOutTool.</summary>
        Public ReadOnly ZoomTool As New ToolStripSplitButton("Zoom")
        Public ReadOnly ZoomInTool As New ToolStripMenuItem("Zoom In")
        Public ReadOnly ZoomOutTool As New ToolStripMenuItem("Zoom Out")
        Public Property ToolTipZoomFactor As String
    End Class

End Namespace
