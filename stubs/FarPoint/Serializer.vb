' Stands in for FarPoint Spread for Windows Forms: SpreadSerializer.SaveXml and FpSpread.Open (the stand-in's own XML
' layout format) and FpSpread.OpenExcel (.xls/.xlsx through NPOI). Written from the project's callers only.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Xml.Linq
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.DrawingSpace

Namespace FarPoint.Win.Spread.Model
    Public NotInheritable Class SpreadSerializer
        Private Sub New()
        End Sub

        ''' <summary>Writes the whole spread (all sheets) as XML to a file.</summary>
        Public Shared Function SaveXml(spread As FpSpread, fileName As String) As Boolean
            Dim doc = ToXml(spread)
            Using w As New StreamWriter(fileName, False, New UTF8Encoding(False))
                doc.Save(w)
            End Using
            Return True
        End Function

        Public Shared Function SaveXml(spread As FpSpread, stream As Stream) As Boolean
            ToXml(spread).Save(stream)
            Return True
        End Function

        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Friend Shared Function ToXml(spread As FpSpread) As XDocument
            Dim root As New XElement("FpSpread", New XAttribute("format", "ralrito-fpspread-1"), New XAttribute("activeSheet", spread.ActiveSheetIndex))
            For Each sh In spread.Sheets
                root.Add(SheetToXml(sh))
            Next
            Return New XDocument(New XDeclaration("1.0", "utf-8", Nothing), root)
        End Function

#Region "Values"
        Friend Shared Function ImageToText(img As Image) As String
            Using ms As New MemoryStream()
                Using bmp As New Bitmap(img) : bmp.Save(ms, ImageFormat.Png) : End Using
                Return Convert.ToBase64String(ms.ToArray())
            End Using
        End Function

        Friend Shared Function TextToImage(s As String) As Image
            Using ms As New MemoryStream(Convert.FromBase64String(s)), tmp As New Bitmap(ms)
                Return New Bitmap(tmp)
            End Using
        End Function

        ''' <summary>Writes a value as attribute pair name / name + "Type".</summary>
        Private Shared Sub PutValue(e As XElement, name As String, v As Object)
            If v Is Nothing Then Return
            Dim t As String, s As String
            Select Case True
                Case TypeOf v Is String : t = "" : s = CStr(v)
                Case TypeOf v Is Boolean : t = "b" : s = If(CBool(v), "1", "0")
                Case TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte : t = "i" : s = Convert.ToString(v, Inv)
                Case TypeOf v Is Long : t = "l" : s = Convert.ToString(v, Inv)
                Case TypeOf v Is Double OrElse TypeOf v Is Single : t = "d" : s = Convert.ToDouble(v).ToString("R", Inv)
                Case TypeOf v Is Decimal : t = "m" : s = Convert.ToString(v, Inv)
                Case TypeOf v Is Date : t = "t" : s = CDate(v).ToString("o", Inv)
                Case TypeOf v Is Image : t = "img" : s = ImageToText(CType(v, Image))
                Case Else : t = "" : s = Convert.ToString(v, Inv)
            End Select
            e.SetAttributeValue(name, s)
            If t <> "" Then e.SetAttributeValue(name & "Type", t)
        End Sub

        Private Shared Function GetValue(e As XElement, name As String) As Object
            Dim a = e.Attribute(name)
            If a Is Nothing Then Return Nothing
            Dim s = a.Value
            Select Case If(e.Attribute(name & "Type")?.Value, "")
                Case "b" : Return s = "1"
                Case "i" : Return Integer.Parse(s, Inv)
                Case "l" : Return Long.Parse(s, Inv)
                Case "d" : Return Double.Parse(s, Inv)
                Case "m" : Return Decimal.Parse(s, Inv)
                Case "t" : Return Date.Parse(s, Inv, DateTimeStyles.RoundtripKind)
                Case "img" : Return TextToImage(s)
                Case Else : Return s
            End Select
        End Function

        Friend Shared Function FontToText(f As Font) As String
            Return f.Name & "|" & f.Size.ToString(Inv) & "|" & CInt(f.Style) & "|" & CInt(f.Unit) & "|" & f.GdiCharSet
        End Function

        Friend Shared Function TextToFont(s As String) As Font
            Dim p = s.Split("|"c)
            Try
                Return New Font(p(0), Single.Parse(p(1), Inv), CType(CInt(p(2)), FontStyle), If(p.Length > 3, CType(CInt(p(3)), GraphicsUnit), GraphicsUnit.Point), If(p.Length > 4, CByte(p(4)), CByte(1)))
            Catch
                Return Nothing
            End Try
        End Function

        Private Shared Function ColorToText(c As Color) As String
            Return c.ToArgb().ToString("X8")
        End Function

        Private Shared Function TextToColor(s As String) As Color
            Return Color.FromArgb(Integer.Parse(s, NumberStyles.HexNumber))
        End Function

        ''' <summary>Writes the simple public read/write properties of an object as attributes and child elements.</summary>
        Private Shared Sub PutProps(e As XElement, o As Object)
            For Each p In o.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If p.GetIndexParameters().Length > 0 OrElse Not p.CanRead Then Continue For
                Dim v = p.GetValue(o)
                If v Is Nothing Then Continue For
                Dim pt = p.PropertyType
                If TypeOf v Is CheckBoxPicture Then
                    Dim ce As New XElement("CheckBoxPicture")
                    PutProps(ce, v)
                    e.Add(ce) : Continue For
                End If
                If Not p.CanWrite Then Continue For
                If pt Is GetType(String) OrElse pt Is GetType(Boolean) OrElse pt Is GetType(Integer) OrElse pt Is GetType(Double) OrElse pt Is GetType(Single) Then
                    e.SetAttributeValue(p.Name, Convert.ToString(v, Inv))
                ElseIf pt.IsEnum Then
                    e.SetAttributeValue(p.Name, v.ToString())
                ElseIf pt Is GetType(Color) Then
                    e.SetAttributeValue(p.Name, ColorToText(CType(v, Color)))
                ElseIf pt Is GetType(Font) Then
                    e.SetAttributeValue(p.Name, FontToText(CType(v, Font)))
                ElseIf pt Is GetType(String()) Then
                    e.Add(New XElement(p.Name, CType(v, String()).Select(Function(x) New XElement("Item", If(x, "")))))
                ElseIf pt Is GetType(Image) Then
                    e.Add(New XElement(p.Name, New XAttribute("kind", "image"), ImageToText(CType(v, Image))))
                ElseIf pt Is GetType(FarPoint.Win.Picture) Then
                    Dim pic = CType(v, FarPoint.Win.Picture)
                    If pic.Image IsNot Nothing Then
                        e.Add(New XElement(p.Name, New XAttribute("kind", "picture"), New XAttribute("Style", pic.Style.ToString()),
                                           New XAttribute("AlignHorz", pic.AlignHorz.ToString()), New XAttribute("AlignVert", pic.AlignVert.ToString()), ImageToText(pic.Image)))
                    End If
                ElseIf pt Is GetType(Calendar) AndAlso TypeOf v Is GregorianCalendar Then
                    e.SetAttributeValue(p.Name, "Gregorian:" & CType(v, GregorianCalendar).CalendarType.ToString())
                End If
            Next
        End Sub

        Private Shared Sub GetProps(e As XElement, o As Object)
            For Each p In o.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If p.GetIndexParameters().Length > 0 Then Continue For
                Dim pt = p.PropertyType
                Try
                    If pt Is GetType(CheckBoxPicture) Then
                        Dim ce = e.Element("CheckBoxPicture")
                        If ce IsNot Nothing Then GetProps(ce, p.GetValue(o))
                        Continue For
                    End If
                    If Not p.CanWrite Then Continue For
                    Dim a = e.Attribute(p.Name)
                    Dim ch = e.Element(p.Name)
                    If a IsNot Nothing Then
                        Dim s = a.Value
                        If pt Is GetType(String) Then
                            p.SetValue(o, s)
                        ElseIf pt Is GetType(Boolean) OrElse pt Is GetType(Integer) OrElse pt Is GetType(Double) OrElse pt Is GetType(Single) Then
                            p.SetValue(o, Convert.ChangeType(s, pt, Inv))
                        ElseIf pt.IsEnum Then
                            p.SetValue(o, [Enum].Parse(pt, s))
                        ElseIf pt Is GetType(Color) Then
                            p.SetValue(o, TextToColor(s))
                        ElseIf pt Is GetType(Font) Then
                            p.SetValue(o, TextToFont(s))
                        ElseIf pt Is GetType(Calendar) AndAlso s.StartsWith("Gregorian:") Then
                            p.SetValue(o, New GregorianCalendar(CType([Enum].Parse(GetType(GregorianCalendarTypes), s.Substring(10)), GregorianCalendarTypes)))
                        End If
                    ElseIf ch IsNot Nothing Then
                        If pt Is GetType(String()) Then
                            p.SetValue(o, ch.Elements("Item").Select(Function(x) x.Value).ToArray())
                        ElseIf pt Is GetType(Image) Then
                            p.SetValue(o, TextToImage(ch.Value))
                        ElseIf pt Is GetType(FarPoint.Win.Picture) Then
                            Dim pic As New FarPoint.Win.Picture(TextToImage(ch.Value))
                            pic.Style = CType([Enum].Parse(GetType(FarPoint.Win.RenderStyle), If(ch.Attribute("Style")?.Value, "Normal")), FarPoint.Win.RenderStyle)
                            pic.AlignHorz = CType([Enum].Parse(GetType(FarPoint.Win.HorizontalAlignment), If(ch.Attribute("AlignHorz")?.Value, "Center")), FarPoint.Win.HorizontalAlignment)
                            pic.AlignVert = CType([Enum].Parse(GetType(FarPoint.Win.VerticalAlignment), If(ch.Attribute("AlignVert")?.Value, "Center")), FarPoint.Win.VerticalAlignment)
                            p.SetValue(o, pic)
                        End If
                    End If
                Catch
                    ' A setting that no longer fits is left at its default.
                End Try
            Next
        End Sub
#End Region

#Region "Sheet"
        Private Shared Function SideToXml(name As String, s As FarPoint.Win.ComplexBorderSide) As XElement
            If s Is Nothing Then Return Nothing
            Return New XElement(name, New XAttribute("style", s.Style.ToString()), New XAttribute("color", ColorToText(s.Color)), New XAttribute("width", s.Width))
        End Function

        Private Shared Function XmlToSide(e As XElement) As FarPoint.Win.ComplexBorderSide
            If e Is Nothing Then Return Nothing
            Dim st = CType([Enum].Parse(GetType(FarPoint.Win.ComplexBorderSideStyle), e.Attribute("style").Value), FarPoint.Win.ComplexBorderSideStyle)
            Dim col = TextToColor(e.Attribute("color").Value)
            Dim w = CInt(e.Attribute("width").Value)
            Return If(st = FarPoint.Win.ComplexBorderSideStyle.None OrElse (st = FarPoint.Win.ComplexBorderSideStyle.ThinLine AndAlso w <> 1),
                      New FarPoint.Win.ComplexBorderSide(col, w), New FarPoint.Win.ComplexBorderSide(st, col))
        End Function

        ''' <summary>Writes a CellData's own settings; cell types by id from the table.</summary>
        Private Shared Sub PutData(e As XElement, d As CellData, types As Dictionary(Of ICellType, Integer))
            PutValue(e, "value", d.Value)
            PutValue(e, "tag", d.Tag)
            If d.Note IsNot Nothing Then e.SetAttributeValue("note", d.Note)
            If d.ErrorText IsNot Nothing Then e.SetAttributeValue("errorText", d.ErrorText)
            If d.Formula IsNot Nothing Then e.SetAttributeValue("formula", d.Formula)
            If d.CellType IsNot Nothing Then
                If Not types.ContainsKey(d.CellType) Then types(d.CellType) = types.Count
                e.SetAttributeValue("type", types(d.CellType))
            End If
            If d.Locked.HasValue Then e.SetAttributeValue("locked", If(d.Locked.Value, "1", "0"))
            If d.Font IsNot Nothing Then e.SetAttributeValue("font", FontToText(d.Font))
            If Not d.ForeColor.IsEmpty Then e.SetAttributeValue("fore", ColorToText(d.ForeColor))
            If Not d.BackColor.IsEmpty Then e.SetAttributeValue("back", ColorToText(d.BackColor))
            If d.HAlign.HasValue Then e.SetAttributeValue("halign", d.HAlign.Value.ToString())
            If d.VAlign.HasValue Then e.SetAttributeValue("valign", d.VAlign.Value.ToString())
            If d.Border IsNot Nothing Then
                Dim b = d.Border
                Dim be As New XElement("Border", SideToXml("Left", b.Left), SideToXml("Top", b.Top), SideToXml("Right", b.Right), SideToXml("Bottom", b.Bottom),
                                       SideToXml("Diagonal", b.DiagonalLine))
                If b.DiagonalUp Then be.SetAttributeValue("up", "1")
                If b.DiagonalDown Then be.SetAttributeValue("down", "1")
                e.Add(be)
            End If
        End Sub

        Private Shared Sub GetData(e As XElement, d As CellData, types As Dictionary(Of Integer, ICellType))
            d.Value = GetValue(e, "value")
            d.Tag = GetValue(e, "tag")
            d.Note = e.Attribute("note")?.Value
            d.ErrorText = e.Attribute("errorText")?.Value
            d.Formula = e.Attribute("formula")?.Value
            Dim a = e.Attribute("type")
            If a IsNot Nothing Then types.TryGetValue(CInt(a.Value), d.CellType)
            a = e.Attribute("locked") : If a IsNot Nothing Then d.Locked = a.Value = "1"
            a = e.Attribute("font") : If a IsNot Nothing Then d.Font = TextToFont(a.Value)
            a = e.Attribute("fore") : If a IsNot Nothing Then d.ForeColor = TextToColor(a.Value)
            a = e.Attribute("back") : If a IsNot Nothing Then d.BackColor = TextToColor(a.Value)
            a = e.Attribute("halign") : If a IsNot Nothing Then d.HAlign = CType([Enum].Parse(GetType(CellHorizontalAlignment), a.Value), CellHorizontalAlignment)
            a = e.Attribute("valign") : If a IsNot Nothing Then d.VAlign = CType([Enum].Parse(GetType(CellVerticalAlignment), a.Value), CellVerticalAlignment)
            Dim be = e.Element("Border")
            If be IsNot Nothing Then
                d.Border = New FarPoint.Win.ComplexBorder(XmlToSide(be.Element("Left")), XmlToSide(be.Element("Top")), XmlToSide(be.Element("Right")),
                                                          XmlToSide(be.Element("Bottom")), XmlToSide(be.Element("Diagonal")), be.Attribute("up") IsNot Nothing, be.Attribute("down") IsNot Nothing)
            End If
        End Sub

        Private Shared Function AxisToXml(name As String, i As Integer, a As AxisData, types As Dictionary(Of ICellType, Integer)) As XElement
            Dim e As New XElement(name, New XAttribute("i", i))
            If Not Single.IsNaN(a.Size) Then e.SetAttributeValue("size", a.Size.ToString("R", Inv))
            If Not a.Visible Then e.SetAttributeValue("visible", "0")
            PutValue(e, "axisTag", a.Tag)
            If a.Label IsNot Nothing Then e.SetAttributeValue("label", a.Label)
            If a.PageBreak Then e.SetAttributeValue("pageBreak", "1")
            If Not a.Resizable Then e.SetAttributeValue("resizable", "0")
            If a.ImeMode <> System.Windows.Forms.ImeMode.NoControl Then e.SetAttributeValue("ime", a.ImeMode.ToString())
            PutData(e, a.Style, types)
            Return e
        End Function

        Private Shared Sub XmlToAxis(e As XElement, a As AxisData, types As Dictionary(Of Integer, ICellType))
            Dim s = e.Attribute("size")
            If s IsNot Nothing Then a.Size = Single.Parse(s.Value, Inv)
            a.Visible = e.Attribute("visible")?.Value <> "0"
            a.Tag = GetValue(e, "axisTag")
            a.Label = e.Attribute("label")?.Value
            a.PageBreak = e.Attribute("pageBreak")?.Value = "1"
            a.Resizable = e.Attribute("resizable")?.Value <> "0"
            Dim im = e.Attribute("ime")
            If im IsNot Nothing Then a.ImeMode = CType([Enum].Parse(GetType(System.Windows.Forms.ImeMode), im.Value), System.Windows.Forms.ImeMode)
            GetData(e, a.Style, types)
        End Sub

        ''' <summary>The cells, rows and columns of a sheet or header store.</summary>
        Private Shared Function StoreToXml(name As String, sh As SheetView, types As Dictionary(Of ICellType, Integer)) As XElement
            Dim e As New XElement(name, New XAttribute("rows", sh.RowCount), New XAttribute("cols", sh.ColumnCount))
            e.Add(AxisToXml("DefaultRow", -1, sh.DefRow, types), AxisToXml("DefaultColumn", -1, sh.DefCol, types))
            For i = 0 To sh.ColList.Count - 1
                Dim a = sh.ColList(i)
                Dim x = AxisToXml("Column", i, a, types)
                If x.Attributes().Count() > 1 OrElse x.HasElements Then e.Add(x)
            Next
            For i = 0 To sh.RowList.Count - 1
                Dim x = AxisToXml("Row", i, sh.RowList(i), types)
                If x.Attributes().Count() > 1 OrElse x.HasElements Then e.Add(x)
            Next
            For Each kv In sh.CellMap.OrderBy(Function(k) k.Key)
                Dim x As New XElement("Cell", New XAttribute("r", kv.Key >> 20), New XAttribute("c", kv.Key And &HFFFFFL))
                PutData(x, kv.Value, types)
                If x.Attributes().Count() > 2 OrElse x.HasElements Then e.Add(x)
            Next
            For Each s In sh.Spans
                e.Add(New XElement("Span", New XAttribute("r", s.Row), New XAttribute("c", s.Column), New XAttribute("rc", s.RowCount), New XAttribute("cc", s.ColumnCount)))
            Next
            Return e
        End Function

        Private Shared Sub XmlToStore(e As XElement, sh As SheetView, types As Dictionary(Of Integer, ICellType))
            If e Is Nothing Then Return
            sh.CellMap.Clear() : sh.Spans.Clear() : sh.RowList.Clear() : sh.ColList.Clear()
            Dim rows = CInt(e.Attribute("rows").Value), cols = CInt(e.Attribute("cols").Value)
            For i = 1 To rows : sh.RowList.Add(New AxisData) : Next
            For i = 1 To cols : sh.ColList.Add(New AxisData) : Next
            Dim dr = e.Element("DefaultRow") : If dr IsNot Nothing Then XmlToAxis(dr, sh.DefRow, types)
            Dim dc = e.Element("DefaultColumn") : If dc IsNot Nothing Then XmlToAxis(dc, sh.DefCol, types)
            For Each x In e.Elements("Column")
                Dim i = CInt(x.Attribute("i").Value)
                If i >= 0 AndAlso i < cols Then XmlToAxis(x, sh.ColList(i), types)
            Next
            For Each x In e.Elements("Row")
                Dim i = CInt(x.Attribute("i").Value)
                If i >= 0 AndAlso i < rows Then XmlToAxis(x, sh.RowList(i), types)
            Next
            For Each x In e.Elements("Cell")
                Dim d As New CellData
                GetData(x, d, types)
                sh.CellMap(SheetView.Key(CInt(x.Attribute("r").Value), CInt(x.Attribute("c").Value))) = d
            Next
            For Each x In e.Elements("Span")
                sh.Spans.Add(New CellRange(CInt(x.Attribute("r").Value), CInt(x.Attribute("c").Value), CInt(x.Attribute("rc").Value), CInt(x.Attribute("cc").Value)))
            Next
        End Sub

        Private Shared Function StyleToXml(name As String, s As StyleInfo, types As Dictionary(Of ICellType, Integer), Optional font As Font = Nothing) As XElement
            Dim e As New XElement(name)
            If Not s.BackColor.IsEmpty Then e.SetAttributeValue("back", ColorToText(s.BackColor))
            If Not s.ForeColor.IsEmpty Then e.SetAttributeValue("fore", ColorToText(s.ForeColor))
            font = If(s.Font, font)
            If font IsNot Nothing Then e.SetAttributeValue("font", FontToText(font))
            e.SetAttributeValue("halign", s.HorizontalAlignment.ToString())
            e.SetAttributeValue("valign", s.VerticalAlignment.ToString())
            e.SetAttributeValue("locked", If(s.Locked, "1", "0"))
            If s.Parent <> "" Then e.SetAttributeValue("parent", s.Parent)
            Return e
        End Function

        Private Shared Sub XmlToStyle(e As XElement, s As StyleInfo)
            If e Is Nothing Then Return
            Dim a = e.Attribute("back") : If a IsNot Nothing Then s.BackColor = TextToColor(a.Value)
            a = e.Attribute("fore") : If a IsNot Nothing Then s.ForeColor = TextToColor(a.Value)
            a = e.Attribute("font") : If a IsNot Nothing Then s.Font = TextToFont(a.Value)
            a = e.Attribute("halign") : If a IsNot Nothing Then s.HorizontalAlignment = CType([Enum].Parse(GetType(CellHorizontalAlignment), a.Value), CellHorizontalAlignment)
            a = e.Attribute("valign") : If a IsNot Nothing Then s.VerticalAlignment = CType([Enum].Parse(GetType(CellVerticalAlignment), a.Value), CellVerticalAlignment)
            s.Locked = e.Attribute("locked")?.Value = "1"
            s.Parent = If(e.Attribute("parent")?.Value, "")
        End Sub

        Private Shared Function GridToXml(name As String, g As GridLine) As XElement
            If g Is Nothing Then Return Nothing
            Return New XElement(name, New XAttribute("type", g.Type.ToString()), New XAttribute("color", ColorToText(g.Color)))
        End Function

        Private Shared Function XmlToGrid(e As XElement, dflt As GridLine) As GridLine
            If e Is Nothing Then Return dflt
            Return New GridLine(CType([Enum].Parse(GetType(GridLineType), e.Attribute("type").Value), GridLineType), TextToColor(e.Attribute("color").Value))
        End Function

        Friend Shared Function SheetToXml(sh As SheetView) As XElement
            Dim types As New Dictionary(Of ICellType, Integer)
            Dim e As New XElement("Sheet", New XAttribute("name", If(sh.SheetName, "")))
            PutValue(e, "tag", sh.Tag)
            e.SetAttributeValue("protect", If(sh.Protect, "1", "0"))
            e.SetAttributeValue("operationMode", sh.OperationMode.ToString())
            e.SetAttributeValue("selectionUnit", sh.SelectionUnit.ToString())
            e.SetAttributeValue("selectionPolicy", sh.SelectionPolicy.ToString())
            e.SetAttributeValue("zoom", sh.ZoomFactor.ToString("R", Inv))
            e.SetAttributeValue("frozenRows", sh.FrozenRowCount)
            e.SetAttributeValue("frozenColumns", sh.FrozenColumnCount)
            e.SetAttributeValue("grayArea", ColorToText(sh.GrayAreaBackColor))
            e.SetAttributeValue("activeRow", sh.ActiveRowIndex)
            e.SetAttributeValue("activeColumn", sh.ActiveColumnIndex)
            e.Add(GridToXml("HorizontalGridLine", sh.HorizontalGridLine), GridToXml("VerticalGridLine", sh.VerticalGridLine))
            e.Add(StyleToXml("DefaultStyle", sh.DefaultStyle, types, sh.EffFont(-1, -1)))
            Dim pi As New XElement("PrintInfo")
            PutProps(pi, sh.PrintInfo)
            Dim m = sh.PrintInfo.Margin
            pi.Add(New XElement("Margin", New XAttribute("l", m.Left), New XAttribute("t", m.Top), New XAttribute("r", m.Right), New XAttribute("b", m.Bottom), New XAttribute("h", m.Header), New XAttribute("f", m.Footer)))
            e.Add(pi)
            e.Add(StoreToXml("Data", sh, types))
            Dim ch = StoreToXml("ColumnHeader", sh.ColumnHeader.HeaderSheet, types)
            ch.SetAttributeValue("visible", If(sh.ColumnHeader.Visible, "1", "0"))
            ch.SetAttributeValue("autoText", sh.ColumnHeader.AutoText.ToString())
            ch.Add(StyleToXml("Style", sh.ColumnHeader.DefaultStyle, types))
            e.Add(ch)
            Dim rh = StoreToXml("RowHeader", sh.RowHeader.HeaderSheet, types)
            rh.SetAttributeValue("visible", If(sh.RowHeader.Visible, "1", "0"))
            rh.SetAttributeValue("autoText", sh.RowHeader.AutoText.ToString())
            rh.Add(StyleToXml("Style", sh.RowHeader.DefaultStyle, types))
            e.Add(rh)
            Dim shapes As New XElement("Shapes")
            For Each s In sh.Shapes
                Dim x As New XElement("Shape", New XAttribute("name", s.Name), New XAttribute("x", s.Location.X), New XAttribute("y", s.Location.Y),
                                      New XAttribute("w", s.Size.Width), New XAttribute("h", s.Size.Height), New XAttribute("visible", If(s.Visible, "1", "0")),
                                      New XAttribute("back", ColorToText(s.BackColor)), New XAttribute("outline", ColorToText(s.ShapeOutlineColor)),
                                      New XAttribute("canMove", s.CanMove.ToString()), New XAttribute("canSize", s.CanSize.ToString()))
                If s.BackgroundImage?.Image IsNot Nothing Then
                    x.Add(New XElement("Picture", New XAttribute("Style", s.BackgroundImage.Style.ToString()), ImageToText(s.BackgroundImage.Image)))
                End If
                shapes.Add(x)
            Next
            e.Add(shapes)
            ' Cell types last-known: written once each, shared by id.
            Dim te As New XElement("CellTypes")
            For Each kv In types.OrderBy(Function(k) k.Value)
                Dim x As New XElement("CellType", New XAttribute("id", kv.Value), New XAttribute("class", kv.Key.GetType().FullName))
                PutProps(x, kv.Key)
                te.Add(x)
            Next
            e.AddFirst(te)
            Return e
        End Function

        Friend Shared Sub XmlToSheet(e As XElement, sh As SheetView)
            Dim types As New Dictionary(Of Integer, ICellType)
            For Each x In e.Element("CellTypes")?.Elements("CellType")
                Dim t = Type.GetType(x.Attribute("class").Value)
                If t Is Nothing Then t = GetType(SpreadSerializer).Assembly.GetType(x.Attribute("class").Value)
                If t Is Nothing Then Continue For
                Dim o = CType(Activator.CreateInstance(t), ICellType)
                GetProps(x, o)
                types(CInt(x.Attribute("id").Value)) = o
            Next
            sh.Reset()
            sh.SheetName = If(e.Attribute("name")?.Value, "Sheet1")
            sh.Tag = GetValue(e, "tag")
            sh.Protect = e.Attribute("protect")?.Value = "1"
            Dim a = e.Attribute("operationMode") : If a IsNot Nothing Then sh.OperationMode = CType([Enum].Parse(GetType(OperationMode), a.Value), OperationMode)
            a = e.Attribute("selectionUnit") : If a IsNot Nothing Then sh.SelectionUnit = CType([Enum].Parse(GetType(SelectionUnit), a.Value), SelectionUnit)
            a = e.Attribute("selectionPolicy") : If a IsNot Nothing Then sh.SelectionPolicy = CType([Enum].Parse(GetType(SelectionPolicy), a.Value), SelectionPolicy)
            a = e.Attribute("zoom") : If a IsNot Nothing Then sh.ZoomFactor = Single.Parse(a.Value, Inv)
            a = e.Attribute("frozenRows") : If a IsNot Nothing Then sh.FrozenRowCount = CInt(a.Value)
            a = e.Attribute("frozenColumns") : If a IsNot Nothing Then sh.FrozenColumnCount = CInt(a.Value)
            a = e.Attribute("grayArea") : If a IsNot Nothing Then sh.GrayAreaBackColor = TextToColor(a.Value)
            sh.HorizontalGridLine = XmlToGrid(e.Element("HorizontalGridLine"), sh.HorizontalGridLine)
            sh.VerticalGridLine = XmlToGrid(e.Element("VerticalGridLine"), sh.VerticalGridLine)
            XmlToStyle(e.Element("DefaultStyle"), sh.DefaultStyle)
            Dim pi = e.Element("PrintInfo")
            If pi IsNot Nothing Then
                GetProps(pi, sh.PrintInfo)
                Dim m = pi.Element("Margin")
                If m IsNot Nothing Then
                    With sh.PrintInfo.Margin
                        .Left = CInt(m.Attribute("l").Value) : .Top = CInt(m.Attribute("t").Value) : .Right = CInt(m.Attribute("r").Value)
                        .Bottom = CInt(m.Attribute("b").Value) : .Header = CInt(m.Attribute("h").Value) : .Footer = CInt(m.Attribute("f").Value)
                    End With
                End If
            End If
            XmlToStore(e.Element("Data"), sh, types)
            Dim ch = e.Element("ColumnHeader")
            If ch IsNot Nothing Then
                XmlToStore(ch, sh.ColumnHeader.HeaderSheet, types)
                sh.ColumnHeader.Visible = ch.Attribute("visible")?.Value <> "0"
                a = ch.Attribute("autoText") : If a IsNot Nothing Then sh.ColumnHeader.AutoText = CType([Enum].Parse(GetType(HeaderAutoText), a.Value), HeaderAutoText)
                XmlToStyle(ch.Element("Style"), sh.ColumnHeader.DefaultStyle)
            End If
            Dim rh = e.Element("RowHeader")
            If rh IsNot Nothing Then
                XmlToStore(rh, sh.RowHeader.HeaderSheet, types)
                sh.RowHeader.Visible = rh.Attribute("visible")?.Value <> "0"
                a = rh.Attribute("autoText") : If a IsNot Nothing Then sh.RowHeader.AutoText = CType([Enum].Parse(GetType(HeaderAutoText), a.Value), HeaderAutoText)
                XmlToStyle(rh.Element("Style"), sh.RowHeader.DefaultStyle)
            End If
            For Each x In If(e.Element("Shapes")?.Elements("Shape"), Enumerable.Empty(Of XElement)())
                Dim s As New RectangleShape With {.Name = x.Attribute("name").Value}
                s.Location = New Point(CInt(x.Attribute("x").Value), CInt(x.Attribute("y").Value))
                s.Size = New Size(CInt(x.Attribute("w").Value), CInt(x.Attribute("h").Value))
                s.Visible = x.Attribute("visible")?.Value <> "0"
                s.BackColor = TextToColor(x.Attribute("back").Value)
                s.ShapeOutlineColor = TextToColor(x.Attribute("outline").Value)
                s.CanMove = CType([Enum].Parse(GetType(Moving), x.Attribute("canMove").Value), Moving)
                s.CanSize = CType([Enum].Parse(GetType(Sizing), x.Attribute("canSize").Value), Sizing)
                Dim p = x.Element("Picture")
                If p IsNot Nothing Then s.BackgroundImage = New FarPoint.Win.Picture(TextToImage(p.Value), CType([Enum].Parse(GetType(FarPoint.Win.RenderStyle), p.Attribute("Style").Value), FarPoint.Win.RenderStyle))
                sh.Shapes.Add(s)
            Next
            Dim ar = CInt(If(e.Attribute("activeRow")?.Value, "0")), ac = CInt(If(e.Attribute("activeColumn")?.Value, "0"))
            sh.ActiveRowIndex = Math.Max(0, ar) : sh.ActiveColumnIndex = Math.Max(0, ac)
        End Sub
#End Region

        ''' <summary>Reads the bytes of a layout file as text: UTF-8 (with or without BOM) or else code page 949.</summary>
        Friend Shared Function DecodeText(bytes As Byte()) As String
            If bytes.Length >= 3 AndAlso bytes(0) = &HEF AndAlso bytes(1) = &HBB AndAlso bytes(2) = &HBF Then Return New UTF8Encoding(False).GetString(bytes, 3, bytes.Length - 3)
            If bytes.Length >= 2 AndAlso bytes(0) = &HFF AndAlso bytes(1) = &HFE Then Return Encoding.Unicode.GetString(bytes, 2, bytes.Length - 2)
            Try
                Return New UTF8Encoding(False, True).GetString(bytes)
            Catch ex As DecoderFallbackException
                Return Encoding.GetEncoding(949).GetString(bytes)
            End Try
        End Function
    End Class
End Namespace

Namespace FarPoint.Win.Spread
    Partial Public Class FpSpread
        ''' <summary>Loads a layout written by SpreadSerializer.SaveXml (UTF-8 or CP949 file).</summary>
        Public Function Open(fileName As String) As Boolean
            Return OpenText(Model.SpreadSerializer.DecodeText(File.ReadAllBytes(fileName)))
        End Function

        Public Function Open(stream As Stream) As Boolean
            Using ms As New MemoryStream()
                stream.CopyTo(ms)
                Return OpenText(Model.SpreadSerializer.DecodeText(ms.ToArray()))
            End Using
        End Function

        Private Function OpenText(text As String) As Boolean
            Dim i = text.IndexOf("<"c)
            If i > 0 Then text = text.Substring(i)
            Dim doc = XDocument.Parse(text)
            Dim root = doc.Root
            If root Is Nothing OrElse root.Name.LocalName <> "FpSpread" Then Throw New FormatException("Not a spread layout file.")
            EndEdit(False)
            Dim sheetEls = root.Elements("Sheet").ToList()
            ' Existing sheet objects are refilled so that references to them stay valid.
            While Sheets.Count > sheetEls.Count : Sheets.RemoveAt(Sheets.Count - 1) : End While
            For k = 0 To sheetEls.Count - 1
                If k >= Sheets.Count Then Sheets.Add(New SheetView())
                Dim sh = Sheets(k)
                For Each s In sh.Shapes : s.DetachFrom(Me) : Next
                Model.SpreadSerializer.XmlToSheet(sheetEls(k), sh)
            Next
            _activeIndex = Math.Max(0, Math.Min(CInt(If(root.Attribute("activeSheet")?.Value, "0")), Sheets.Count - 1))
            _topRow = 0 : _leftCol = 0
            SheetsChanged()
            Return True
        End Function

        ''' <summary>Imports the sheets of an .xls/.xlsx workbook: values, spans, sizes, fonts, alignment, borders.</summary>
        Public Function OpenExcel(fileName As String) As Boolean
            Dim wb As NPOI.SS.UserModel.IWorkbook
            Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                wb = NPOI.SS.UserModel.WorkbookFactory.Create(fs)
            End Using
            EndEdit(False)
            While Sheets.Count > wb.NumberOfSheets : Sheets.RemoveAt(Sheets.Count - 1) : End While
            For k = 0 To wb.NumberOfSheets - 1
                If k >= Sheets.Count Then Sheets.Add(New SheetView())
                ExcelImport.ReadSheet(wb, wb.GetSheetAt(k), Sheets(k))
            Next
            _activeIndex = 0 : _topRow = 0 : _leftCol = 0
            SheetsChanged()
            Return True
        End Function
    End Class

    Friend Module ExcelImport
        Private Function SideStyle(b As NPOI.SS.UserModel.BorderStyle) As FarPoint.Win.ComplexBorderSide
            Dim st As FarPoint.Win.ComplexBorderSideStyle
            Select Case b
                Case NPOI.SS.UserModel.BorderStyle.None : Return Nothing
                Case NPOI.SS.UserModel.BorderStyle.Thin : st = FarPoint.Win.ComplexBorderSideStyle.ThinLine
                Case NPOI.SS.UserModel.BorderStyle.Medium : st = FarPoint.Win.ComplexBorderSideStyle.MediumLine
                Case NPOI.SS.UserModel.BorderStyle.Thick : st = FarPoint.Win.ComplexBorderSideStyle.ThickLine
                Case NPOI.SS.UserModel.BorderStyle.Double : st = FarPoint.Win.ComplexBorderSideStyle.DoubleLine
                Case NPOI.SS.UserModel.BorderStyle.Dotted : st = FarPoint.Win.ComplexBorderSideStyle.Dotted
                Case NPOI.SS.UserModel.BorderStyle.Hair : st = FarPoint.Win.ComplexBorderSideStyle.HairLine
                Case NPOI.SS.UserModel.BorderStyle.Dashed : st = FarPoint.Win.ComplexBorderSideStyle.Dashed
                Case NPOI.SS.UserModel.BorderStyle.DashDot : st = FarPoint.Win.ComplexBorderSideStyle.DashDot
                Case NPOI.SS.UserModel.BorderStyle.DashDotDot : st = FarPoint.Win.ComplexBorderSideStyle.DashDotDot
                Case NPOI.SS.UserModel.BorderStyle.MediumDashed : st = FarPoint.Win.ComplexBorderSideStyle.MediumDashed
                Case NPOI.SS.UserModel.BorderStyle.MediumDashDot : st = FarPoint.Win.ComplexBorderSideStyle.MediumDashDot
                Case NPOI.SS.UserModel.BorderStyle.MediumDashDotDot : st = FarPoint.Win.ComplexBorderSideStyle.MediumDashDotDot
                Case NPOI.SS.UserModel.BorderStyle.SlantedDashDot : st = FarPoint.Win.ComplexBorderSideStyle.SlantedDashDot
                Case Else : st = FarPoint.Win.ComplexBorderSideStyle.ThinLine
            End Select
            ' Every imported border side is black in this stub, whatever its color in the
            ' workbook, unlike FarPoint's OpenExcel, which keeps the Excel border colors.
            Return New FarPoint.Win.ComplexBorderSide(st, Color.Black)
        End Function

        Friend Sub ReadSheet(wb As NPOI.SS.UserModel.IWorkbook, xs As NPOI.SS.UserModel.ISheet, sh As SheetView)
            For Each s In sh.Shapes.ToList() : sh.RemoveShape(s.Name) : Next
            sh.Reset()
            sh.SheetName = xs.SheetName
            Dim lastRow = xs.LastRowNum, lastCol = 0
            For r = 0 To lastRow
                Dim row = xs.GetRow(r)
                If row IsNot Nothing Then lastCol = Math.Max(lastCol, row.LastCellNum)
            Next
            For i = 0 To xs.NumMergedRegions - 1
                Dim m = xs.GetMergedRegion(i)
                lastRow = Math.Max(lastRow, m.LastRow) : lastCol = Math.Max(lastCol, m.LastColumn + 1)
            Next
            sh.RowCount = lastRow + 1
            sh.ColumnCount = Math.Max(1, lastCol)
            Dim fonts As New Dictionary(Of String, Font)
            For c = 0 To sh.ColumnCount - 1
                sh.SetColumnWidth(c, CSng(Math.Round(xs.GetColumnWidth(c) / 256.0 * 7 + 5)))
                If xs.IsColumnHidden(c) Then sh.SetColumnVisible(c, False)
            Next
            For r = 0 To lastRow
                Dim row = xs.GetRow(r)
                If row Is Nothing Then Continue For
                sh.SetRowHeight(r, CSng(Math.Round(row.HeightInPoints * 96 / 72)))
                If row.ZeroHeight Then sh.SetRowVisible(r, False)
                For Each cell In row.Cells
                    Dim c = cell.ColumnIndex
                    If c >= sh.ColumnCount Then Continue For
                    Dim v As Object = Nothing
                    Dim ct = cell.CellType
                    ' A formula cell keeps only its cached result here, and the formula text is
                    ' dropped, whereas FarPoint's OpenExcel brings formulas into the sheet unless
                    ' its open flags say otherwise.
                    If ct = NPOI.SS.UserModel.CellType.Formula Then ct = cell.CachedFormulaResultType
                    Select Case ct
                        Case NPOI.SS.UserModel.CellType.Numeric
                            If NPOI.SS.UserModel.DateUtil.IsCellDateFormatted(cell) Then v = cell.DateCellValue Else v = cell.NumericCellValue
                        Case NPOI.SS.UserModel.CellType.String : v = cell.StringCellValue
                        Case NPOI.SS.UserModel.CellType.Boolean : v = cell.BooleanCellValue
                    End Select
                    Dim d = sh.GetData(r, c, True)
                    If TypeOf v Is String AndAlso CStr(v) = "" Then v = Nothing
                    d.Value = v
                    ' Only font name, size, bold, italic, underline, alignment, wrapping and
                    ' border styles are read from the cell style in this stub. Fill colors, font
                    ' colors and number formats are not read, unlike FarPoint's OpenExcel, which
                    ' imports them too.
                    Dim cs = cell.CellStyle
                    If cs Is Nothing Then Continue For
                    Dim xf = cs.GetFont(wb)
                    Dim key = xf.FontName & "|" & xf.FontHeightInPoints & "|" & xf.IsBold & "|" & xf.IsItalic & "|" & xf.Underline
                    If Not fonts.ContainsKey(key) Then
                        Dim fs = If(xf.IsBold, FontStyle.Bold, FontStyle.Regular) Or If(xf.IsItalic, FontStyle.Italic, FontStyle.Regular) Or
                                 If(xf.Underline <> NPOI.SS.UserModel.FontUnderlineType.None, FontStyle.Underline, FontStyle.Regular)
                        fonts(key) = New Font(xf.FontName, CSng(Math.Max(1, xf.FontHeightInPoints)), fs)
                    End If
                    d.Font = fonts(key)
                    Select Case cs.Alignment
                        Case NPOI.SS.UserModel.HorizontalAlignment.Left : d.HAlign = CellHorizontalAlignment.Left
                        Case NPOI.SS.UserModel.HorizontalAlignment.Center, NPOI.SS.UserModel.HorizontalAlignment.CenterSelection : d.HAlign = CellHorizontalAlignment.Center
                        Case NPOI.SS.UserModel.HorizontalAlignment.Right : d.HAlign = CellHorizontalAlignment.Right
                    End Select
                    Select Case cs.VerticalAlignment
                        Case NPOI.SS.UserModel.VerticalAlignment.Top : d.VAlign = CellVerticalAlignment.Top
                        Case NPOI.SS.UserModel.VerticalAlignment.Center : d.VAlign = CellVerticalAlignment.Center
                        Case NPOI.SS.UserModel.VerticalAlignment.Bottom : d.VAlign = CellVerticalAlignment.Bottom
                    End Select
                    If cs.WrapText Then d.CellType = New TextCellType With {.WordWrap = True, .Multiline = True}
                    Dim l = SideStyle(cs.BorderLeft), t = SideStyle(cs.BorderTop), rr = SideStyle(cs.BorderRight), b = SideStyle(cs.BorderBottom)
                    If l IsNot Nothing OrElse t IsNot Nothing OrElse rr IsNot Nothing OrElse b IsNot Nothing Then d.Border = New FarPoint.Win.ComplexBorder(l, t, rr, b)
                Next
            Next
            For i = 0 To xs.NumMergedRegions - 1
                Dim m = xs.GetMergedRegion(i)
                sh.AddSpanCell(m.FirstRow, m.FirstColumn, m.LastRow - m.FirstRow + 1, m.LastColumn - m.FirstColumn + 1)
            Next
        End Sub
    End Module
End Namespace
