' Stand-in for GrapeCity's components (ActiveReports section report): a plain renderer, no layout engine.
'
' Layout file (.rpx) format, ours and minimal:
'   <Report PageWidth="827" PageHeight="1169" DetailHeight="24">          (pixels at 100 dpi; defaults A4)
'     <Field Name="lblTitle" Text="一覧" Left="20" Top="20" Width="300" Height="24" FontSize="14" />
'     <Field Name="txtName" DataField="名称" Left="20" Top="0" Width="200" Height="20" Format="" Align="Left" />
'   </Report>
' A Field without DataField is page-header text (Text), drawn at its place on every page. A Field with a
' DataField is drawn once per DataSource row, its Top taken within the row's band (DetailHeight high); the
' bands start below the lowest header field. Format is a .NET format string; Align is Left, Center or Right.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports System.Xml
Imports GrapeCity.ActiveReports.SectionReportModel

Namespace GrapeCity.ActiveReports

    Public Class SectionReport
        Inherits Component

        Public Property Fields As New List(Of Field)
        Public Property PageWidth As Integer = 827
        Public Property PageHeight As Integer = 1169
        Public Property DetailHeight As Integer = 24
        ''' <summary>The rows (DataTable, DataView or DataSet's first table).</summary>
        Public Property DataSource As Object
        Public Property Document As New SectionDocument

        Public Sub LoadLayout(reader As XmlReader)
            Dim doc As New XmlDocument()
            doc.Load(reader)
            Dim root As XmlElement = doc.DocumentElement
            PageWidth = Num(root, "PageWidth", PageWidth)
            PageHeight = Num(root, "PageHeight", PageHeight)
            DetailHeight = Num(root, "DetailHeight", DetailHeight)
            Fields.Clear()
            For Each e As XmlElement In root.GetElementsByTagName("Field")
                Fields.Add(New Field With {
                    .Name = e.GetAttribute("Name"), .DataField = e.GetAttribute("DataField"), .Text = e.GetAttribute("Text"),
                    .Format = e.GetAttribute("Format"), .Align = e.GetAttribute("Align"),
                    .Left = Num(e, "Left", 0), .Top = Num(e, "Top", 0), .Width = Num(e, "Width", 100), .Height = Num(e, "Height", 20),
                    .FontSize = CSng(Num(e, "FontSize", 10))})
            Next
        End Sub

        Private Shared Function Num(e As XmlElement, name As String, def As Integer) As Integer
            Dim v As Integer
            Return If(Integer.TryParse(e.GetAttribute(name), v), v, def)
        End Function

        Private Function Rows() As DataRow()
            Dim ds = TryCast(DataSource, DataSet)
            Dim t As DataTable = If(ds IsNot Nothing AndAlso ds.Tables.Count > 0, ds.Tables(0), TryCast(DataSource, DataTable))
            Dim v = TryCast(DataSource, DataView)
            If v IsNot Nothing Then Return v.Cast(Of DataRowView).Select(Function(r) r.Row).ToArray()
            Return If(t Is Nothing, New DataRow() {}, t.Rows.Cast(Of DataRow).ToArray())
        End Function

        ''' <summary>Renders the header fields and each row's bound fields onto page images (Document.Pages).</summary>
        Public Sub Run()
            Document.Pages.Clear()
            Dim header = Fields.Where(Function(f) f.DataField = "").ToList()
            Dim detail = Fields.Where(Function(f) f.DataField <> "").ToList()
            Dim top As Integer = If(header.Count = 0, 20, header.Max(Function(f) f.Top + f.Height) + 4)
            Dim perPage As Integer = Math.Max(1, (PageHeight - top - 20) \ Math.Max(DetailHeight, 1))
            Dim all = Rows()
            Dim pageCount As Integer = Math.Max(1, CInt(Math.Ceiling(all.Length / perPage)))
            For p As Integer = 0 To pageCount - 1
                Dim bmp As New Bitmap(PageWidth, PageHeight)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    For Each f In header
                        f.Draw(g, f.Text, 0)
                    Next
                    For i As Integer = p * perPage To Math.Min(all.Length, (p + 1) * perPage) - 1
                        Dim y As Integer = top + (i - p * perPage) * DetailHeight
                        For Each f In detail
                            Dim v As Object = If(all(i).Table.Columns.Contains(f.DataField), all(i)(f.DataField), Nothing)
                            f.Draw(g, If(v Is Nothing OrElse IsDBNull(v), "", If(f.Format <> "" AndAlso TypeOf v Is IFormattable, DirectCast(v, IFormattable).ToString(f.Format, Nothing), v.ToString())), y)
                        Next
                    Next
                End Using
                Document.Pages.Add(bmp)
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Document.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>The rendered pages. Print writes them as PNG files, as there is no printer.</summary>
    Public Class SectionDocument
        Implements IDisposable
        Public Property Name As String = "report"
        Public ReadOnly Property Pages As New List(Of Bitmap)

        ''' <summary>Writes each page to folder\Name_N.png (folder: "print" beside the program); returns the files.</summary>
        Public Function Print(Optional folder As String = Nothing) As List(Of String)
            If folder Is Nothing Then folder = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "print")
            IO.Directory.CreateDirectory(folder)
            Dim files As New List(Of String)
            For i As Integer = 0 To Pages.Count - 1
                Dim path As String = IO.Path.Combine(folder, String.Format("{0}_{1}.png", Name, i + 1))
                Pages(i).Save(path, ImageFormat.Png)
                files.Add(path)
            Next
            Return files
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            For Each b In Pages
                b.Dispose()
            Next
            Pages.Clear()
        End Sub
    End Class

    ''' <summary>Preview: shows the pages one at a time (PageDown/PageUp, or the buttons); Print writes them.</summary>
    Public Class ReportViewer
        Inherits Form
        Private ReadOnly _doc As SectionDocument
        Private ReadOnly _box As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
        Private ReadOnly _bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
        Private _page As Integer

        Public Sub New(doc As SectionDocument, title As String)
            _doc = doc
            Text = title
            Size = New Size(700, 900)
            KeyPreview = True
            For Each b In {New Button With {.Text = "<", .Name = "btnPrev"}, New Button With {.Text = ">", .Name = "btnNext"}, New Button With {.Text = "印刷", .Name = "btnPrint"}}
                AddHandler b.Click, AddressOf Bar_Click
                _bar.Controls.Add(b)
            Next
            Controls.Add(_box)
            Controls.Add(_bar)
            ShowPage(0)
        End Sub

        Private Sub ShowPage(p As Integer)
            If _doc.Pages.Count = 0 Then Return
            _page = Math.Max(0, Math.Min(p, _doc.Pages.Count - 1))
            _box.Image = _doc.Pages(_page)
        End Sub

        Private Sub Bar_Click(sender As Object, e As EventArgs)
            Select Case DirectCast(sender, Control).Name
                Case "btnPrev" : ShowPage(_page - 1)
                Case "btnNext" : ShowPage(_page + 1)
                Case "btnPrint" : _doc.Print()
            End Select
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode = Keys.PageDown Then ShowPage(_page + 1)
            If e.KeyCode = Keys.PageUp Then ShowPage(_page - 1)
            If e.KeyCode = Keys.Escape Then Close()
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.SectionReportModel

    ''' <summary>One layout field: static text, or a DataField drawn per row.</summary>
    Public Class Field
        Public Property Name As String
        Public Property DataField As String = ""
        Public Property Text As String = ""
        Public Property Format As String = ""
        Public Property Align As String = ""
        Public Property Left As Integer
        Public Property Top As Integer
        Public Property Width As Integer
        Public Property Height As Integer
        Public Property FontSize As Single = 10

        Friend Sub Draw(g As Graphics, s As String, offsetY As Integer)
            Using f As New Font(FontFamily.GenericSansSerif, FontSize)
                Using sf As New StringFormat With {.LineAlignment = StringAlignment.Center,
                        .Alignment = If(Align = "Right", StringAlignment.Far, If(Align = "Center", StringAlignment.Center, StringAlignment.Near))}
                    g.DrawString(s, f, Brushes.Black, New RectangleF(Left, Top + offsetY, Width, Height), sf)
                End Using
            End Using
        End Sub
    End Class

End Namespace
