' Stands in for ComponentOne C1Report (C1.C1Report.C1Report): loads a named layout from a plain XML
' file (src/Reports/Report.xml), asks for its parameters through InitializeParametersDialog, runs its
' query through System.Data.SqlClient and draws the fields and detail lines into a PrintDocument.
'
' Layout file: <Reports><Report Name="…" Font="…"> holding <Parameter Name="…"/>, one <Query> (T-SQL,
' parameters written @Name), page <Field>s and one <Detail Top Height Bottom> with the <Field>s of a
' line (Top relative to the line). A Field has Name, Text (fixed text) or Source (a query column,
' "#" = line number; page fields read the first row), Format (VB Format string), Left/Top/Width/
' Height in 1/100 inch, Font, Size, Bold, Align (Left|Center|Right) and Border (True draws its box).
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Data.Common
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.IO
Imports System.Xml.Linq

Namespace C1.C1Report

    Public Class C1Report
        Inherits Component
        Implements ISupportInitialize

        Public Event InitializeParametersDialog(sender As Object, e As DialogEventArgs)

        Private ReadOnly mFields As New FieldCollection
        Private ReadOnly mDataSource As New ReportDataSource
        Private mParameters As New List(Of String)
        Private mFont As String = "굴림"
        Private mDetail As New Field(Nothing)
        Private mDocument As PrintDocument
        Private mRow, mLines As Integer

        Public Property ReportName As String = ""
        ''' <summary>A layout serialized in the form's .resx: accepted and not used (layouts come from Load).</summary>
        Public Property ReportDefinition As String = ""
        Public Property DisposeC1Document As Boolean
        Public Property EditContext As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Public ReadOnly Property Fields As FieldCollection
            Get
                Return mFields
            End Get
        End Property

        Public ReadOnly Property DataSource As ReportDataSource
            Get
                Return mDataSource
            End Get
        End Property

        ''' <summary>Reads the layout named reportName from the XML file; throws when either is missing.</summary>
        Public Sub Load(fileName As String, reportName As String)
            If Path.DirectorySeparatorChar <> "\"c Then fileName = fileName.Replace("\"c, Path.DirectorySeparatorChar)
            Dim layout As XElement = XDocument.Load(fileName).Root.Elements("Report").FirstOrDefault(Function(r) CStr(r.@Name) = reportName)
            If layout Is Nothing Then Throw New ArgumentException("보고서 '" & reportName & "' 이(가) " & fileName & " 에 없습니다.")
            Me.ReportName = reportName
            mFont = If(layout.@Font, "굴림")
            mParameters = layout.Elements("Parameter").Select(Function(p) CStr(p.@Name)).ToList()
            mDataSource.RecordSource = CStr(layout.Element("Query"))
            mDataSource.Recordset = Nothing
            mFields.Clear()
            For Each f As XElement In layout.Elements("Field")
                mFields.Add(New Field(f))
            Next
            Dim detail As XElement = If(layout.Element("Detail"), New XElement("Detail"))
            mDetail = New Field(detail)
            For Each f As XElement In detail.Elements("Field")
                mDetail.Children.Add(New Field(f))
                mFields.Add(mDetail.Children.Last())
            Next
            mDocument = Nothing
        End Sub

        ''' <summary>The report as a PrintDocument; the first call reads the data (parameters event,
        ''' then the query) unless DataSource.Recordset was given.</summary>
        Public ReadOnly Property Document As PrintDocument
            Get
                If mDocument Is Nothing Then
                    If mDataSource.Recordset Is Nothing Then mDataSource.Recordset = ReadData()
                    mDocument = New PrintDocument With {.DocumentName = ReportName}
                    AddHandler mDocument.BeginPrint, Sub()
                                                         mRow = 0
                                                         mLines = 0
                                                     End Sub
                    AddHandler mDocument.PrintPage, AddressOf PrintPage
                End If
                Return mDocument
            End Get
        End Property

        Private Function ReadData() As DataTable
            If mDataSource.RecordSource = "" Then Throw New InvalidOperationException("보고서 '" & ReportName & "' 에 쿼리가 없습니다.")
            Dim e As New DialogEventArgs(mParameters)
            If mParameters.Count > 0 Then RaiseEvent InitializeParametersDialog(Me, e)
            If e.ShowDialog Then
                For Each p As ReportParameter In e.Parameters
                    p.Value = InputBox(p.Name, ReportName, CStr(p.Value))
                Next
            End If
            Dim table As New DataTable
            Using cn As New SqlConnection(mDataSource.SqlClientConnectionString), cmd As New SqlCommand(mDataSource.RecordSource, cn)
                For Each p As ReportParameter In e.Parameters
                    cmd.Parameters.AddWithValue("@" & p.Name, If(p.Value, DBNull.Value))
                Next
                cn.Open()
                Using rd As SqlDataReader = cmd.ExecuteReader()
                    table.Load(rd)
                End Using
            End Using
            Return table
        End Function

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            ' Mono's printer graphics (not its preview) misplace text drawn in the default unit, 1/100 inch,
            ' by 100/72, but not text drawn in points: there, points scaled by 0.72 stand for 1/100 inch.
            Dim state As Drawing2D.GraphicsState = e.Graphics.Save()
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not DirectCast(sender, PrintDocument).PrintController.IsPreview Then
                e.Graphics.PageUnit = GraphicsUnit.Point
                e.Graphics.ScaleTransform(0.72F, 0.72F)
            End If
            Dim rows As DataRowCollection = mDataSource.Recordset.Rows
            Dim first As DataRow = If(rows.Count > 0, rows(0), Nothing)
            For Each f As Field In mFields
                If Not mDetail.Children.Contains(f) Then f.Draw(e.Graphics, mFont, first, 0, 0)
            Next
            ' A line whose Source columns are all null (a header without lines, read by an outer join) is skipped.
            Dim y As Integer = mDetail.Top, lineNo As Integer = 0
            Do While mRow < rows.Count AndAlso y + mDetail.Height <= mDetail.Bottom
                Dim row As DataRow = rows(mRow)
                If mDetail.Children.Any(Function(f) f.Source IsNot Nothing AndAlso f.Source <> "#" AndAlso Not IsDBNull(row(f.Source))) Then
                    lineNo += 1
                    For Each f As Field In mDetail.Children
                        f.Draw(e.Graphics, mFont, row, mLines + lineNo, y)
                    Next
                    y += mDetail.Height
                End If
                mRow += 1
            Loop
            mLines += lineNo
            e.Graphics.Restore(state)
            e.HasMorePages = mRow < rows.Count AndAlso y > mDetail.Top
        End Sub
    End Class

    Public Class ReportDataSource
        ''' <summary>An OLE DB (SQLOLEDB) connection string, as the program keeps it.</summary>
        Public Property ConnectionString As String = ""
        ''' <summary>The layout's query.</summary>
        Public Property RecordSource As String = ""
        ''' <summary>The rows the report draws: read by the query on first use, or given beforehand.</summary>
        Public Property Recordset As DataTable

        ''' <summary>The OLE DB string's server, database and login, for System.Data.SqlClient.</summary>
        Friend ReadOnly Property SqlClientConnectionString As String
            Get
                Dim ole As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
                Dim sql As New SqlConnectionStringBuilder
                For Each key As String In {"Data Source", "Initial Catalog", "User ID", "Password", "Connect Timeout"}
                    If ole.ContainsKey(key) Then sql(key) = ole(key)
                Next
                Return sql.ConnectionString
            End Get
        End Property
    End Class

    Public Class FieldCollection
        Inherits KeyedCollection(Of String, Field)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        Protected Overrides Function GetKeyForItem(item As Field) As String
            Return item.Name
        End Function
    End Class

    Public Class Field
        Friend ReadOnly Children As New List(Of Field)
        Private ReadOnly mLayout As XElement

        Friend Sub New(layout As XElement)
            mLayout = If(layout, New XElement("Field"))
            Name = If(mLayout.@Name, Guid.NewGuid().ToString())
            Text = If(mLayout.@Text, "")
        End Sub

        Public ReadOnly Property Name As String
        Public Property Text As String

        Friend Function Number(attribute As String) As Integer
            Return CInt(If(mLayout.Attribute(attribute)?.Value, "0"))
        End Function
        Friend ReadOnly Property Source As String
            Get
                Return mLayout.@Source
            End Get
        End Property
        Friend ReadOnly Property Top As Integer
            Get
                Return Number("Top")
            End Get
        End Property
        Friend ReadOnly Property Height As Integer
            Get
                Return Number("Height")
            End Get
        End Property
        Friend ReadOnly Property Bottom As Integer
            Get
                Return Number("Bottom")
            End Get
        End Property

        ''' <summary>Text, or the Source column of row (line number for "#"), in its box moved down by dy.</summary>
        Friend Sub Draw(g As Graphics, fontName As String, row As DataRow, lineNo As Integer, dy As Integer)
            Dim box As New Rectangle(Number("Left"), Top + dy, Number("Width"), Height)
            If CStr(mLayout.@Border) = "True" Then g.DrawRectangle(Pens.Black, box)
            Dim value As Object = Text
            If Source = "#" Then
                value = lineNo
            ElseIf Source IsNot Nothing Then
                value = If(row Is Nothing, Nothing, row(Source))
            End If
            If value Is Nothing OrElse IsDBNull(value) Then Return
            Dim s As String = If(mLayout.@Format Is Nothing, value.ToString(), Format(value, mLayout.@Format))
            Dim size As Single = CSng(Val(If(mLayout.@Size, "9")))
            Dim align As StringAlignment = If(mLayout.@Align = "Center", StringAlignment.Center, If(mLayout.@Align = "Right", StringAlignment.Far, StringAlignment.Near))
            box.Inflate(-3, 0)
            Using font As New Font(If(mLayout.@Font, fontName), size, If(CStr(mLayout.@Bold) = "True", FontStyle.Bold, FontStyle.Regular)),
                  fmt As New StringFormat With {.Alignment = align, .LineAlignment = StringAlignment.Center}
                g.DrawString(s, font, Brushes.Black, box, fmt)
            End Using
        End Sub
    End Class

    Public Class DialogEventArgs
        Inherits EventArgs

        Friend Sub New(names As IEnumerable(Of String))
            For Each n As String In names
                Parameters.Add(New ReportParameter(n))
            Next
        End Sub

        ''' <summary>True (the default) asks the user for the parameter values after the event.</summary>
        Public Property ShowDialog As Boolean = True
        Public ReadOnly Property Parameters As New ReportParameterCollection
    End Class

    Public Class ReportParameterCollection
        Inherits KeyedCollection(Of String, ReportParameter)

        Public Sub New()
            MyBase.New(StringComparer.OrdinalIgnoreCase)
        End Sub

        Protected Overrides Function GetKeyForItem(item As ReportParameter) As String
            Return item.Name
        End Function
    End Class

    Public Class ReportParameter
        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String
        Public Property Value As Object
    End Class

End Namespace
