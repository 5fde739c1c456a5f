' Stand-in for DataDynamics ActiveReports (report engine, Viewer control, PDF export) and DDCssLib, which are not served here.
Namespace Global.DDCssLib
    Public Class StyleSheetRule
        Public ReadOnly Css, Name, ParentName As String
        Public Sub New(css As String, name As String, Optional parentName As String = Nothing)
            Me.Css = css : Me.Name = name : Me.ParentName = parentName
        End Sub
    End Class
End Namespace

Namespace Global.DataDynamics.ActiveReports
    Public Enum SizeModes
        Clip
        Stretch
    End Enum
    Public Enum LineStyle
        Solid
        Dash
    End Enum

    Public Class PageMargins
        Public Top As Single = 1, Bottom As Single = 1, Left As Single = 1, Right As Single = 1
    End Class
    Public Class PageSettings
        Public DefaultPaperSize As Boolean, PaperKind As System.Drawing.Printing.PaperKind, PaperName As String
        Public PaperWidth As Single = 8.5F, PaperHeight As Single = 11
        Public ReadOnly Margins As New PageMargins
    End Class
    Public Class Parameter
        Public Key As String, Value As Object
    End Class
    Public Class Parameters
        Inherits List(Of Parameter)
    End Class
    Public Class Sections
        Inherits List(Of Section)
    End Class

    Public Class Section
        Public Name As String, Height As Single, Visible As Boolean = True
        Public ReadOnly Controls As New List(Of ARControl)
        Public Event Format As EventHandler
        Friend arH As Single = -1
        Friend Sub arFormat()
            RaiseEvent Format(Me, EventArgs.Empty)
        End Sub
    End Class
    Public Class Detail
        Inherits Section
        ''' <summary>
        ''' ColumnSpacing is stored but never read, and the detail is always laid out in a single
        ''' column. In ActiveReports it sets the gap between the columns of a multi-column detail.
        ''' </summary>
        Public ColumnSpacing As Single
    End Class
    Public Class ReportHeader
        Inherits Section
    End Class
    Public Class ReportFooter
        Inherits Section
    End Class
    Public Class PageHeader
        Inherits Section
    End Class
    Public Class PageFooter
        Inherits Section
    End Class
    Public Class GroupHeader
        Inherits Section
    End Class
    Public Class GroupFooter
        Inherits Section
    End Class

    Public Class ARControl
        Implements System.ComponentModel.ISupportInitialize
        Public Name As String, Left, Top, Width, Height As Single, Visible As Boolean = True
        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class Label
        Inherits ARControl
        Public Text, Style, HyperLink As String
        Private fnt As Font, fc As Color
        Friend Function arCss(key As String) As String
            For Each p In If(Style, "").Split(";"c)
                Dim kv = p.Split(":"c)
                If kv.Length = 2 AndAlso String.Equals(kv(0).Trim, key, StringComparison.OrdinalIgnoreCase) Then Return kv(1).Trim
            Next
            Return Nothing
        End Function
        Friend Function arColor(key As String) As Color
            Dim v = arCss(key)
            Return If(v Is Nothing, Color.Empty, ColorTranslator.FromHtml(v))
        End Function
        Public Property ForeColor As Color
            Get
                If Not fc.IsEmpty Then Return fc
                Dim c = arColor("color")
                Return If(c.IsEmpty, Color.Black, c)
            End Get
            Set(value As Color)
                fc = value
            End Set
        End Property
        Public Property Font As Font
            Get
                If fnt IsNot Nothing Then Return fnt
                Dim st = If(arCss("font-weight") = "bold", FontStyle.Bold, FontStyle.Regular) Or If(arCss("font-style") = "italic", FontStyle.Italic, FontStyle.Regular)
                Dim sz = If(arCss("font-size"), "10pt").Replace("pt", "")
                Return New Font(If(arCss("font-family"), "Arial"), Single.Parse(sz, Globalization.CultureInfo.InvariantCulture), st)
            End Get
            Set(value As Font)
                fnt = value
            End Set
        End Property
    End Class
    Public Class TextBox
        Inherits Label
        Public DataField, OutputFormat As String
    End Class
    Public Class Line
        Inherits ARControl
        Public X1, X2, Y1, Y2 As Single, LineColor As Color = Color.Black, LineWeight As Single = 1, LineStyle As LineStyle
    End Class
    Public Class Shape
        Inherits ARControl
        ''' <summary>
        ''' RoundingRadius is not read, and every Shape is drawn as a square-cornered rectangle. In
        ''' ActiveReports it rounds the corners of a round-rectangle shape.
        ''' </summary>
        Public BackColor As Color, LineColor As Color = Color.Black, RoundingRadius As Single
    End Class
    Public Class Picture
        Inherits ARControl
        ''' <summary>
        ''' SizeMode is not read: the image is always drawn stretched to the control's box. In
        ''' ActiveReports, Clip shows the image at its own size, cut at the box's edges.
        ''' </summary>
        Public Image As Image, SizeMode As SizeModes, HyperLink As String
        Public WriteOnly Property ImageData As System.IO.Stream
            Set(value As System.IO.Stream)
                Image = If(value Is Nothing, Nothing, System.Drawing.Image.FromStream(value))
            End Set
        End Property
        Public Sub Dispose()
            Image = Nothing
        End Sub
    End Class
    Public Class SubReport
        Inherits ARControl
        Public Report As ActiveReport, ReportName As String, CloseBorder As Boolean
    End Class

    ' A laid-out piece of a section: items with coordinates relative to its top-left, in inches.
    Friend Class Block
        Public H As Single
        Public ReadOnly Items As New List(Of Global.DataDynamics.ActiveReports.Document.PageItem)
        Public Sub Add(b As Block, dx As Single, dy As Single)
            For Each it In b.Items
                it.X += dx : it.Y += dy : Items.Add(it)
            Next
        End Sub
    End Class

    Friend NotInheritable Class Gfx
        Private Shared ReadOnly g As Graphics = Graphics.FromImage(New Bitmap(1, 1))
        Friend Shared Function LineH(f As Font) As Single
            Return f.GetHeight(g) / g.DpiY
        End Function
        Friend Shared Function Wrap(t As String, f As Font, w As Single) As List(Of String)
            Dim res As New List(Of String)
            For Each par In t.Replace(vbCrLf, vbLf).Split(CChar(vbLf))
                Dim ln = ""
                For Each wd In par.Split(" "c)
                    Dim c = If(ln = "", wd, ln & " " & wd)
                    If ln <> "" AndAlso g.MeasureString(c, f, PointF.Empty, StringFormat.GenericTypographic).Width / g.DpiX > w Then
                        res.Add(ln) : ln = wd
                    Else
                        ln = c
                    End If
                Next
                res.Add(ln)
            Next
            Return res
        End Function
    End Class

    Public Class ActiveReport
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Public Event ReportStart As EventHandler
        Public Event ReportEnd As EventHandler
        Public DataSource As Object, PrintWidth As Single, ScriptLanguage As String, MasterReport As Boolean
        ''' <summary>
        ''' StyleSheet rules are kept but never applied, so a Label takes its font, colours and
        ''' alignment only from its own Style string. ActiveReports also applies the report's named
        ''' styles to the controls that use them.
        ''' </summary>
        Public ReadOnly Parameters As New Parameters, Sections As New Sections, StyleSheet As New List(Of Global.DDCssLib.StyleSheetRule)
        Public ReadOnly PageSettings As New PageSettings
        Private doc As New Global.DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Private pg As Global.DataDynamics.ActiveReports.Document.Page, y, top, bot As Single, ph, pf As Section, blk As Block
        Private names As String(), row As Object()

        Public ReadOnly Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return doc
            End Get
        End Property
        Private Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Private Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Sub Run()
            doc = New Global.DataDynamics.ActiveReports.Document.Document("ARNet Document")
            pg = Nothing : ph = Nothing : pf = Sections.Find(Function(s) TypeOf s Is PageFooter)
            Pass(False)
        End Sub

        Friend Function arChild() As Block
            blk = New Block
            Pass(True)
            Return blk
        End Function

        ' ReportStart, one pass over the data, the sections in the order of Sections, ReportEnd.
        Private Sub Pass(child As Boolean)
            For Each s In Sections
                If s.arH < 0 Then s.arH = s.Height
            Next
            ' Only ReportStart, each section's Format and ReportEnd are raised here. ActiveReports
            ' also raises events such as DataInitialize, FetchData and NoData, and the sections'
            ' BeforePrint and AfterPrint.
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            Dim rows As New List(Of Object())
            names = New String() {}
            Dim rd As Object = DataSource ' a data reader (read late-bound: FieldCount, GetName, Read, Item, Close) or a DataTable
            ' Only a DataTable or an object with a data reader's members is read here, and any
            ' other source fails on its late-bound calls. ActiveReports also binds sources such as
            ' a DataView or a DataSet.
            If TypeOf rd Is DataTable Then rd = DirectCast(rd, DataTable).CreateDataReader()
            If rd IsNot Nothing Then
                ReDim names(rd.FieldCount - 1)
                For i = 0 To names.Length - 1 : names(i) = rd.GetName(i) : Next
                While rd.Read()
                    Dim v(names.Length - 1) As Object
                    For i = 0 To v.Length - 1 : v(i) = rd(i) : Next
                    rows.Add(v)
                End While
                rd.Close()
            End If
            If rows.Count = 0 Then rows.Add(Nothing)
            ' Sections before the Detail print once at the start with the first row's values, and
            ' those after it print once at the end, so a GroupHeader or GroupFooter never repeats.
            ' ActiveReports prints a group's header and footer again each time the group's field
            ' changes value.
            Dim di = Sections.FindIndex(Function(s) TypeOf s Is Detail)
            Bind(rows(0))
            For i = 0 To di - 1 : Emit(Sections(i), child) : Next
            For Each r In rows
                Bind(r) : If di >= 0 Then Emit(Sections(di), child)
            Next
            For i = di + 1 To Sections.Count - 1 : Emit(Sections(i), child) : Next
            If Not child AndAlso pg IsNot Nothing Then FinishPage()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        Private Sub Bind(r As Object())
            row = r
            For Each s In Sections
                For Each c In s.Controls
                    Dim t = TryCast(c, TextBox)
                    If t IsNot Nothing AndAlso Not String.IsNullOrEmpty(t.DataField) Then t.Text = Value(t.DataField, t.OutputFormat)
                Next
            Next
        End Sub

        Private Function Value(field As String, fmt As String) As String
            Dim i = If(row Is Nothing, -1, Array.FindIndex(names, Function(n) String.Equals(n, field, StringComparison.OrdinalIgnoreCase)))
            If i < 0 OrElse row(i) Is Nothing OrElse IsDBNull(row(i)) Then Return ""
            If Not String.IsNullOrEmpty(fmt) AndAlso TypeOf row(i) Is IFormattable Then Return DirectCast(row(i), IFormattable).ToString(fmt, Globalization.CultureInfo.CurrentCulture)
            Return Convert.ToString(row(i), Globalization.CultureInfo.CurrentCulture)
        End Function

        Private Sub Emit(s As Section, child As Boolean)
            If TypeOf s Is PageFooter Then Return
            If TypeOf s Is PageHeader Then
                If child Then Return
                ph = s
                If pg Is Nothing Then
                    NewPage()
                Else
                    Place(Render(s)) : top = y
                End If
                Return
            End If
            Dim b = Render(s)
            If b Is Nothing Then Return
            If child Then
                blk.Add(b, 0, blk.H) : blk.H += b.H
            Else
                Place(b)
            End If
        End Sub

        ' Format, then the section's visible controls laid out; Nothing when the section is not printed.
        Private Function Render(s As Section) As Block
            s.Height = s.arH
            s.arFormat()
            If Not s.Visible OrElse s.Height <= 0 Then Return Nothing
            Dim b As New Block With {.H = s.Height}, moved As New List(Of Single())
            For Each c In s.Controls.Where(Function(x) x.Visible).OrderBy(Function(x) x.Top).ToList()
                Dim sh As Single = 0, h = c.Height, cb As New Block
                For Each m In moved
                    If m(0) <= c.Top + 0.001F Then sh = Math.Max(sh, m(1))
                Next
                Dim it = Function(k As Integer) New Global.DataDynamics.ActiveReports.Document.PageItem With {.Kind = k, .X = c.Left, .Y = c.Top, .W = c.Width, .H = c.Height}
                If TypeOf c Is Label Then
                    Dim lb = DirectCast(c, Label), f = lb.Font, lh = Gfx.LineH(f)
                    Dim lines = If(lb.Text Is Nothing, New List(Of String), Gfx.Wrap(lb.Text, f, lb.Width))
                    If TypeOf c Is TextBox Then h = Math.Max(h, lines.Count * lh) Else lines = lines.Take(Math.Max(1, CInt(Math.Floor(h / lh + 0.01)))).ToList()
                    Dim bk = lb.arColor("background-color")
                    If Not bk.IsEmpty Then
                        Dim r = it(2) : r.H = h : r.Fill = bk : r.Color = Color.Transparent : cb.Items.Add(r)
                    End If
                    Dim al = Array.IndexOf({"left", "center", "right"}, lb.arCss("text-align"))
                    For i = 0 To lines.Count - 1
                        Dim t = it(0)
                        t.Y += i * lh : t.H = lh : t.Text = lines(i) : t.FontName = f.Name : t.Size = f.SizeInPoints : t.Style = f.Style : t.Color = lb.ForeColor : t.Align = Math.Max(0, al)
                        cb.Items.Add(t)
                    Next
                ElseIf TypeOf c Is Line Then
                    Dim l = DirectCast(c, Line), t = it(1)
                    t.X = l.X1 : t.Y = l.Y1 : t.W = l.X2 - l.X1 : t.H = l.Y2 - l.Y1 : t.Color = l.LineColor : t.Weight = l.LineWeight : t.Dash = l.LineStyle = LineStyle.Dash
                    cb.Items.Add(t)
                ElseIf TypeOf c Is Shape Then
                    Dim sp = DirectCast(c, Shape), t = it(2)
                    t.Fill = sp.BackColor : t.Color = sp.LineColor : cb.Items.Add(t)
                ElseIf TypeOf c Is Picture Then
                    Dim p = DirectCast(c, Picture)
                    If p.Image IsNot Nothing Then
                        Dim t = it(3) : t.Img = New Bitmap(p.Image) : cb.Items.Add(t)
                    End If
                ElseIf TypeOf c Is SubReport Then
                    Dim sr = DirectCast(c, SubReport)
                    If sr.Report IsNot Nothing Then
                        Dim ch = sr.Report.arChild()
                        cb.Add(ch, c.Left, c.Top) : h = Math.Max(h, ch.H)
                    End If
                End If
                b.Add(cb, 0, sh)
                If sh + h - c.Height > 0 Then moved.Add({c.Top + c.Height, sh + h - c.Height})
                b.H = Math.Max(b.H, c.Top + sh + h)
            Next
            Return b
        End Function

        Private Sub NewPage()
            If pg IsNot Nothing Then FinishPage()
            Dim ps = PageSettings
            pg = New Global.DataDynamics.ActiveReports.Document.Page With {.W = ps.PaperWidth, .H = ps.PaperHeight}
            doc.Pages.Add(pg)
            y = ps.Margins.Top : top = y
            bot = ps.PaperHeight - ps.Margins.Bottom - If(pf IsNot Nothing AndAlso pf.Visible, pf.arH, 0)
            If ph IsNot Nothing Then Put(Render(ph), y) : top = y
        End Sub

        Private Sub FinishPage()
            If pf IsNot Nothing Then Put(Render(pf), bot)
        End Sub

        Private Sub Put(b As Block, at As Single)
            If b Is Nothing Then Return
            For Each it In b.Items
                it.X += PageSettings.Margins.Left : it.Y += at : pg.Items.Add(it)
            Next
            y = Math.Max(y, at + b.H)
        End Sub

        ' Puts a block below the previous one; a block that does not fit goes to a new page, or is split between pages when it is taller than a page.
        Private Sub Place(b As Block)
            If b Is Nothing Then Return
            If pg Is Nothing Then NewPage()
            If y + b.H > bot AndAlso y > top + 0.001F Then NewPage()
            If y + b.H <= bot Then Put(b, y) : Return
            Dim org = y
            For Each it In b.Items.OrderBy(Function(i) i.Y).ThenByDescending(Function(i) i.H)
                If org + it.Y + it.H > bot AndAlso org + it.Y > top + 0.001F Then NewPage() : org = y - it.Y
                it.X += PageSettings.Margins.Left : it.Y += org : pg.Items.Add(it)
                y = Math.Max(y, it.Y + Math.Max(it.H, 0))
            Next
            y = Math.Max(y, org + b.H)
        End Sub
    End Class
End Namespace

Namespace Global.DataDynamics.ActiveReports.Document
    Public Class PageItem
        Public Kind As Integer ' 0 text line, 1 line, 2 rectangle, 3 image
        Public X, Y, W, H, Size, Weight As Single, Text, FontName As String, Style As FontStyle, Align As Integer
        Public Color, Fill As Color, Dash As Boolean, Img As Image
    End Class

    Public Class Page
        Public W, H As Single
        Public ReadOnly Items As New List(Of PageItem)
        ' Draws the page on a Graphics in pixels (or points): k of them an inch, the page's corner at (ox, oy).
        Public Sub Draw(g As Graphics, k As Single, ox As Single, oy As Single, Optional unit As GraphicsUnit = GraphicsUnit.Pixel)
            g.PageUnit = unit
            For Each it In Items
                Dim x = ox + it.X * k, y = oy + it.Y * k, w = it.W * k, h = it.H * k
                Select Case it.Kind
                    Case 0
                        Using f As New Font(it.FontName, it.Size * k / 72, it.Style, GraphicsUnit.World), br As New SolidBrush(it.Color), sf As New StringFormat(StringFormat.GenericTypographic)
                            sf.Alignment = CType(it.Align, StringAlignment) : sf.FormatFlags = StringFormatFlags.NoWrap
                            g.DrawString(it.Text, f, br, New RectangleF(x, y, w, h * 1.5F), sf)
                        End Using
                    Case 1
                        Using p As New Pen(it.Color, it.Weight * k / 96)
                            If it.Dash Then p.DashStyle = Drawing2D.DashStyle.Dash
                            g.DrawLine(p, x, y, x + w, y + h)
                        End Using
                    Case 2
                        If Not it.Fill.IsEmpty Then
                            Using br As New SolidBrush(it.Fill) : g.FillRectangle(br, x, y, w, h) : End Using
                        End If
                        If Not it.Color.IsEmpty AndAlso it.Color.A > 0 Then
                            Using p As New Pen(it.Color, k / 96) : g.DrawRectangle(p, x, y, w, h) : End Using
                        End If
                    Case 3
                        g.DrawImage(it.Img, x, y, w, h)
                End Select
            Next
        End Sub
    End Class

    Public Class Printer
        Public ReadOnly PrinterSettings As New System.Drawing.Printing.PrinterSettings
    End Class

    Public Class Document
        Public Name As String
        Public ReadOnly Pages As New List(Of Page)
        Private prn As Printer
        Public Sub New(name As String)
            Me.Name = name
        End Sub
        Public ReadOnly Property Printer As Printer
            Get
                If prn Is Nothing Then prn = New Printer
                Return prn
            End Get
        End Property

        ' Prints every page, each with its own paper size, on the printer of Printer.PrinterSettings.
        Public Function Print(showPrintDialog As Boolean, showPrintProgressDialog As Boolean) As Boolean
            If Pages.Count = 0 Then Return False
            Dim i = 0
            Using pd As New System.Drawing.Printing.PrintDocument
                pd.PrinterSettings = Printer.PrinterSettings : pd.DocumentName = Name
                If Not showPrintProgressDialog Then pd.PrintController = New System.Drawing.Printing.StandardPrintController
                If showPrintDialog Then
                    Using d As New PrintDialog With {.Document = pd}
                        If d.ShowDialog() <> DialogResult.OK Then Return False
                    End Using
                End If
                pd.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", CInt(Pages(0).W * 100), CInt(Pages(0).H * 100))
                pd.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(0, 0, 0, 0)
                AddHandler pd.QueryPageSettings, Sub(s, e) e.PageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", CInt(Pages(i).W * 100), CInt(Pages(i).H * 100))
                ' Drawn in points: Mono's printer Graphics places text wrongly in its default unit (1/100 inch).
                AddHandler pd.PrintPage, Sub(s, e)
                                             Pages(i).Draw(e.Graphics, 72, 0, 0, GraphicsUnit.Point)
                                             i += 1 : e.HasMorePages = i < Pages.Count
                                         End Sub
                pd.Print()
            End Using
            Return True
        End Function
    End Class
End Namespace

Namespace Global.DataDynamics.ActiveReports.Toolbar
    Public Enum ButtonStyle
        [Default]
        DropDown
    End Enum
    Public Class Tool
        Public Id As Integer
        Friend ReadOnly arItem As ToolStripItem
        Public Sub New()
            Me.New(New ToolStripButton)
        End Sub
        Friend Sub New(item As ToolStripItem)
            arItem = item
        End Sub
        Public Property Caption As String
            Get
                Return arItem.Text
            End Get
            Set(value As String)
                arItem.Text = value
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return arItem.Available
            End Get
            Set(value As Boolean)
                arItem.Available = value
            End Set
        End Property
    End Class
    Public Class Button
        Inherits Tool
        Public ButtonStyle As ButtonStyle
    End Class
    Public Class ToolClickEventArgs
        Inherits EventArgs
        Public ReadOnly Tool As Tool
        Public Sub New(t As Tool)
            Tool = t
        End Sub
    End Class
    Public Class Tools
        Inherits System.Collections.ObjectModel.Collection(Of Tool)
        Private ReadOnly strip As ToolStrip, click As Action(Of Tool)
        Friend Sub New(s As ToolStrip, c As Action(Of Tool))
            strip = s : click = c
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Tool)
            MyBase.InsertItem(index, item)
            strip.Items.Insert(index, item.arItem)
            AddHandler item.arItem.Click, Sub() click(item)
        End Sub
    End Class
    Public Class Toolbar
        Friend ReadOnly arStrip As New ToolStrip
        Public ReadOnly Tools As Tools
        Friend Sub New(c As Action(Of Tool))
            Tools = New Tools(arStrip, c)
        End Sub
        Public Property Font As Font
            Get
                Return arStrip.Font
            End Get
            Set(value As Font)
                arStrip.Font = value
            End Set
        End Property
    End Class
End Namespace

Namespace Global.DataDynamics.ActiveReports.Viewer
    Public Enum DisplayUnits
        Metric
    End Enum
    Public Enum ViewType
        Normal
    End Enum
    Public Class ViewerSettings
        Public DisplayUnits As DisplayUnits, ViewType As ViewType, MultiplePageCols, MultiplePageRows As Integer
    End Class
    Public Class TocSettings
        Public Text As String, Width As Integer
    End Class

    ' Shows the pages one under the other in a scrolling panel, under a toolbar: 2 prints, 6-9 move between pages, 10 shows the page number, 21-23 zoom.
    Public Class Viewer
        Inherits UserControl
        Public Event ToolClick(sender As Object, e As Global.DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs)
        ''' <summary>
        ''' These settings are stored but never read: pages are always shown one under the other,
        ''' with no table of contents pane. The ActiveReports viewer applies its view type,
        ''' multi-page layout and table of contents.
        ''' </summary>
        Public ReadOnly ReportViewer As New ViewerSettings, TableOfContents As New TocSettings
        Public TabTitleLength As Integer
        Public ReadOnly Toolbar As Global.DataDynamics.ActiveReports.Toolbar.Toolbar
        Private ReadOnly pan As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.DimGray}
        Private ReadOnly pb As New PictureBox With {.BackColor = Color.DimGray}
        Private doc As Global.DataDynamics.ActiveReports.Document.Document, zoom As Single = 1, dpi As Single = 96, cur As Integer

        Public Sub New()
            Toolbar = New Global.DataDynamics.ActiveReports.Toolbar.Toolbar(AddressOf Clicked)
            For i = 0 To 24
                Dim c = "||Print||||First|Previous|Next|Last|#|||||||||||100%|Zoom In|Zoom Out|".Split("|"c)(i)
                Dim it As ToolStripItem = If(c = "", New ToolStripSeparator, If(c = "#", New ToolStripLabel, New ToolStripButton(c)))
                Toolbar.Tools.Add(New Global.DataDynamics.ActiveReports.Toolbar.Tool(it) With {.Id = i, .Visible = c <> ""})
            Next
            pan.Controls.Add(pb)
            Controls.Add(pan) : Controls.Add(Toolbar.arStrip)
            AddHandler pb.Paint, AddressOf PaintPages
            AddHandler pan.Scroll, Sub() ShowPage(-1)
            Using g = CreateGraphics() : dpi = g.DpiX : End Using
        End Sub

        Public Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return doc
            End Get
            Set(value As Global.DataDynamics.ActiveReports.Document.Document)
                doc = value : cur = 0 : Relayout()
            End Set
        End Property

        Private Function PageTop(n As Integer) As Single
            Return 0.2F + doc.Pages.Take(n).Sum(Function(p) p.H + 0.2F)
        End Function

        Private Sub Relayout()
            Dim w = If(doc Is Nothing OrElse doc.Pages.Count = 0, 0, doc.Pages.Max(Function(p) p.W)) + 0.4F
            pb.Size = New Size(CInt(w * dpi * zoom), CInt(If(doc Is Nothing, 0, PageTop(doc.Pages.Count)) * dpi * zoom))
            pb.Invalidate() : ShowPage(cur)
        End Sub

        Private Sub ShowPage(n As Integer)
            If doc Is Nothing Then Return
            If n >= 0 Then
                cur = Math.Max(0, Math.Min(n, doc.Pages.Count - 1))
                pan.AutoScrollPosition = New Point(0, CInt(PageTop(cur) * dpi * zoom))
            Else
                cur = Math.Max(0, Enumerable.Range(0, doc.Pages.Count).Count(Function(k) PageTop(k) * dpi * zoom <= 1 - pan.AutoScrollPosition.Y) - 1)
            End If
            Toolbar.Tools(10).Caption = Math.Min(cur + 1, doc.Pages.Count) & " / " & doc.Pages.Count
        End Sub

        Private Sub PaintPages(sender As Object, e As PaintEventArgs)
            If doc Is Nothing Then Return
            Dim g = e.Graphics, k = dpi * zoom
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            For i = 0 To doc.Pages.Count - 1
                Dim p = doc.Pages(i), r As New RectangleF(0.2F * k, PageTop(i) * k, p.W * k, p.H * k)
                g.FillRectangle(Brushes.White, r) : g.SetClip(r)
                p.Draw(g, k, r.X, r.Y)
                g.ResetClip()
            Next
        End Sub

        Private Sub Clicked(t As Global.DataDynamics.ActiveReports.Toolbar.Tool)
            RaiseEvent ToolClick(Me, New Global.DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs(t))
            If doc Is Nothing OrElse t.GetType() IsNot GetType(Global.DataDynamics.ActiveReports.Toolbar.Tool) Then Return
            Select Case t.Id
                Case 2 : doc.Print(True, False)
                Case 6 : ShowPage(0)
                Case 7 : ShowPage(cur - 1)
                Case 8 : ShowPage(cur + 1)
                Case 9 : ShowPage(doc.Pages.Count - 1)
                Case 21 : zoom = 1 : Relayout()
                Case 22 : zoom = Math.Min(4, zoom * 1.25F) : Relayout()
                Case 23 : zoom = Math.Max(0.25F, zoom / 1.25F) : Relayout()
            End Select
        End Sub
    End Class
End Namespace

Namespace Global.DataDynamics.ActiveReports.Export.Pdf
    ' PDFsharp's fonts: the DejaVu faces of Debian's fonts-dejavu-core stand in for every family.
    Friend Class DejaVuFonts
        Implements PdfSharp.Fonts.IFontResolver
        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
            Dim n = familyName.ToLowerInvariant(), serif = n.Contains("times") OrElse (n.Contains("serif") AndAlso Not n.Contains("sans"))
            Dim face = If(serif, "DejaVuSerif", If(n.Contains("mono") OrElse n.Contains("courier"), "DejaVuSansMono", "DejaVuSans"))
            If bold OrElse italic Then face &= "-" & If(bold, "Bold", "") & If(italic, If(serif, "Italic", "Oblique"), "")
            Return New PdfSharp.Fonts.FontResolverInfo(face)
        End Function
        Public Function GetFont(faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
            ' Each face is read from this fixed folder, so the export throws when a file is
            ' missing there. ActiveReports' PDF export instead uses the fonts named by the
            ' controls.
            Return System.IO.File.ReadAllBytes("/usr/share/fonts/truetype/dejavu/" & faceName & ".ttf")
        End Function
    End Class

    Public Class PdfExport
        Private Shared fonts As Boolean

        Public Sub Export(document As Global.DataDynamics.ActiveReports.Document.Document, filePath As String)
            If Not fonts Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New DejaVuFonts : fonts = True
            Dim col = Function(c As Color) New PdfSharp.Drawing.XSolidBrush(PdfSharp.Drawing.XColor.FromArgb(c.ToArgb()))
            Using pdf As New PdfSharp.Pdf.PdfDocument
                For Each p In document.Pages
                    Dim pp = pdf.AddPage()
                    pp.Width = PdfSharp.Drawing.XUnit.FromInch(p.W) : pp.Height = PdfSharp.Drawing.XUnit.FromInch(p.H)
                    Using g = PdfSharp.Drawing.XGraphics.FromPdfPage(pp)
                        For Each it In p.Items
                            Dim r As New PdfSharp.Drawing.XRect(it.X * 72, it.Y * 72, Math.Abs(it.W) * 72, Math.Abs(it.H) * 72)
                            Select Case it.Kind
                                Case 0
                                    Dim st = If(it.Style.HasFlag(FontStyle.Bold), 1, 0) Or If(it.Style.HasFlag(FontStyle.Italic), 2, 0)
                                    Dim f As New PdfSharp.Drawing.XFont(it.FontName, it.Size, CType(st, PdfSharp.Drawing.XFontStyleEx))
                                    Dim sf As New PdfSharp.Drawing.XStringFormat With {.Alignment = CType(it.Align, PdfSharp.Drawing.XStringAlignment), .LineAlignment = PdfSharp.Drawing.XLineAlignment.Near}
                                    g.DrawString(it.Text, f, col(it.Color), r, sf)
                                Case 1
                                    Dim pen As New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColor.FromArgb(it.Color.ToArgb()), it.Weight * 0.75)
                                    If it.Dash Then pen.DashStyle = PdfSharp.Drawing.XDashStyle.Dash
                                    g.DrawLine(pen, r.X, r.Y, r.X + it.W * 72, r.Y + it.H * 72)
                                Case 2
                                    If Not it.Fill.IsEmpty AndAlso it.Fill.A > 0 Then g.DrawRectangle(col(it.Fill), r)
                                    If Not it.Color.IsEmpty AndAlso it.Color.A > 0 Then g.DrawRectangle(New PdfSharp.Drawing.XPen(PdfSharp.Drawing.XColor.FromArgb(it.Color.ToArgb()), 0.75), r)
                                Case 3
                                    Dim ms As New System.IO.MemoryStream
                                    it.Img.Save(ms, Imaging.ImageFormat.Png) : ms.Position = 0
                                    g.DrawImage(PdfSharp.Drawing.XImage.FromStream(ms), r)
                            End Select
                        Next
                    End Using
                Next
                pdf.Save(filePath)
            End Using
        End Sub
    End Class
End Namespace
