' Stand-in for Microsoft.Reporting.WinForms (ReportViewer, LocalReport, ReportDataSource), which
' no registry serves here; only the members that the program's report forms call.
' It reads the report definition (.rdlc) that ReportEmbeddedResource names, from the assembly that
' set the name (or the entry assembly): for each Table of it, the data set, the column widths and
' the cells of its detail rows (a text, or =Fields!Name.Value of the data set's fields). It lays
' the rows of the data sources out on A4 pages and draws them on screen, prints them through the
' print dialog, and writes them as a PDF of its own (Helvetica text) for Render("PDF").
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        Percent
    End Enum

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    ''' <summary>One text laid out on a page, at X, Y (its top) in points from the page's corner.</summary>
    Friend Class Testo
        Public X, Y As Single
        Public Text As String
        Public Bold As Boolean
    End Class

    Public Class LocalReport
        ' A4 portrait, in points, with 1 cm margins; the texts are 10 points.
        Friend Const LarghezzaPagina As Single = 595.28F, AltezzaPagina As Single = 841.89F
        Friend Const Margine As Single = 28.35F, Corpo As Single = 10, Interlinea As Single = 12, Spazio As Single = 2

        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property EnableExternalImages As Boolean
        Private nome As String
        Private assembly As Assembly

        Public Property ReportEmbeddedResource As String
            Get
                Return nome
            End Get
            <MethodImpl(MethodImplOptions.NoInlining)>
            Set(ByVal value As String)
                nome = value
                assembly = Assembly.GetCallingAssembly()
            End Set
        End Property

        Public Function Render(ByVal format As String) As Byte()
            Return Render(format, Nothing)
        End Function

        Public Function Render(ByVal format As String, ByVal deviceInfo As String) As Byte()
            If Not String.Equals(format, "PDF", StringComparison.OrdinalIgnoreCase) Then Throw New NotSupportedException("Render format " & format)
            Return Pdf(Impagina())
        End Function

        Friend Shared Function NuovoFont(ByVal bold As Boolean) As Font
            Return New Font("Helvetica", Corpo, If(bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.World)
        End Function

        Private Function Definizione() As XDocument
            For Each a As Assembly In {assembly, Assembly.GetEntryAssembly()}
                Dim s As Stream = If(a Is Nothing, Nothing, a.GetManifestResourceStream(nome))
                If s IsNot Nothing Then
                    Using s
                        Return XDocument.Load(s)
                    End Using
                End If
            Next
            Throw New FileNotFoundException("Report definition not found: " & nome)
        End Function

        Private Shared Function Figlio(ByVal x As XElement, ByVal nome As String) As XElement
            Return If(x Is Nothing, Nothing, x.Elements().FirstOrDefault(Function(c) c.Name.LocalName = nome))
        End Function

        Private Shared Function Discendenti(ByVal x As XContainer, ByVal nome As String) As IEnumerable(Of XElement)
            Return x.Descendants().Where(Function(c) c.Name.LocalName = nome)
        End Function

        ''' <summary>A size of the definition ("3.5cm", "20mm", "1in", "12pt") in points.</summary>
        Private Shared Function Punti(ByVal misura As String) As Single
            Dim m As Match = Regex.Match(misura.Trim(), "^([0-9.]+)\s*(cm|mm|in|pt)$")
            Dim v As Single = Single.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)
            Select Case m.Groups(2).Value
                Case "cm" : Return v * 72 / 2.54F
                Case "mm" : Return v * 72 / 25.4F
                Case "in" : Return v * 72
                Case Else : Return v
            End Select
        End Function

        ''' <summary>The rows (items) of the data source that the report's data set names.</summary>
        Private Function Righe(ByVal dataSet As String) As IList
            Dim ds As ReportDataSource = DataSources.FirstOrDefault(Function(d) d.Name = dataSet)
            If ds Is Nothing Then Throw New InvalidOperationException("No data source for the data set " & dataSet)
            If TypeOf ds.Value Is IList Then Return CType(ds.Value, IList)
            Return CType(ds.Value, IListSource).GetList()
        End Function

        ''' <summary>
        ''' Lays the report out: the tables one under the other, each detail row once per item of
        ''' its data source, the texts wrapped within their cells, a new page when a row does not fit.
        ''' </summary>
        Friend Function Impagina() As List(Of List(Of Testo))
            Dim doc As XDocument = Definizione()
            Dim campi As New Dictionary(Of String, String)
            Dim pagine As New List(Of List(Of Testo)) From {New List(Of Testo)}
            Dim y As Single = Margine
            Using bmp As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(bmp), f As Font = NuovoFont(False), fb As Font = NuovoFont(True)
                For Each tabella As XElement In Discendenti(doc, "Table")
                    Dim dataSet As String = Figlio(tabella, "DataSetName").Value
                    ' Field name -> column of the data, from the data set's Fields.
                    campi.Clear()
                    For Each ds As XElement In Discendenti(doc, "DataSet").Where(Function(d) d.Attribute("Name").Value = dataSet)
                        For Each c As XElement In Discendenti(ds, "Field")
                            campi(c.Attribute("Name").Value) = Figlio(c, "DataField").Value
                        Next
                    Next
                    Dim larghezze As List(Of Single) = Discendenti(tabella, "TableColumn").Select(Function(c) Punti(Figlio(c, "Width").Value)).ToList()
                    For Each item As Object In Righe(dataSet)
                        For Each riga As XElement In Discendenti(Figlio(tabella, "Details"), "TableRow")
                            Dim celle As New List(Of Testo)
                            Dim x As Single = Margine, colonna As Integer = 0, altezza As Single = 0
                            For Each cella As XElement In Discendenti(riga, "TableCell")
                                Dim span As Integer = If(Figlio(cella, "ColSpan") Is Nothing, 1, CInt(Figlio(cella, "ColSpan").Value))
                                Dim larghezza As Single = larghezze.Skip(colonna).Take(span).Sum()
                                Dim box As XElement = Discendenti(cella, "Textbox").First()
                                Dim bold As Boolean = Discendenti(box, "FontWeight").Any(Function(w) w.Value = "Bold")
                                Dim valore As String = Figlio(box, "Value").Value
                                Dim m As Match = Regex.Match(valore, "^=Fields!(\w+)\.Value$")
                                If m.Success Then
                                    Dim p As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(campi(m.Groups(1).Value), True)
                                    valore = Convert.ToString(p.GetValue(item))
                                End If
                                Dim linee As List(Of String) = ACapo(valore, larghezza - 2 * Spazio, Function(s) g.MeasureString(s, If(bold, fb, f), PointF.Empty, StringFormat.GenericTypographic).Width)
                                For i As Integer = 0 To linee.Count - 1
                                    celle.Add(New Testo With {.X = x + Spazio, .Y = Spazio + i * Interlinea, .Text = linee(i), .Bold = bold})
                                Next
                                altezza = Math.Max(altezza, Math.Max(1, linee.Count) * Interlinea + 2 * Spazio)
                                x += larghezza
                                colonna += span
                            Next
                            If y + altezza > AltezzaPagina - Margine AndAlso pagine.Last().Count > 0 Then
                                pagine.Add(New List(Of Testo))
                                y = Margine
                            End If
                            For Each t As Testo In celle
                                t.Y += y
                                pagine.Last().Add(t)
                            Next
                            y += altezza
                        Next
                    Next
                Next
            End Using
            Return pagine
        End Function

        ''' <summary>The lines of a text, broken at its line ends and between words to fit the width.</summary>
        Private Shared Function ACapo(ByVal testo As String, ByVal larghezza As Single, ByVal misura As Func(Of String, Single)) As List(Of String)
            Dim linee As New List(Of String)
            For Each paragrafo As String In testo.Replace(vbCrLf, vbLf).Split(ChrW(10), ChrW(13))
                Dim linea As String = ""
                For Each parola As String In paragrafo.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                    If linea <> "" AndAlso misura(linea & " " & parola) > larghezza Then
                        linee.Add(linea)
                        linea = parola
                    Else
                        linea = If(linea = "", parola, linea & " " & parola)
                    End If
                Next
                If linea <> "" Then linee.Add(linea)
            Next
            Return linee
        End Function

        ''' <summary>Draws a laid-out page on g, whose world unit is the point, with the page's corner at 0, 0.</summary>
        Friend Shared Sub Disegna(ByVal g As Graphics, ByVal pagina As List(Of Testo))
            Using f As Font = NuovoFont(False), fb As Font = NuovoFont(True)
                For Each t As Testo In pagina
                    g.DrawString(t.Text, If(t.Bold, fb, f), Brushes.Black, t.X, t.Y, StringFormat.GenericTypographic)
                Next
            End Using
        End Sub

        ''' <summary>A PDF of the pages: Helvetica and Helvetica-Bold, one text object per text.</summary>
        Private Shared Function Pdf(ByVal pagine As List(Of List(Of Testo))) As Byte()
            Dim inv As CultureInfo = CultureInfo.InvariantCulture
            Dim ansi As Encoding = Encoding.GetEncoding(1252)
            Dim oggetti As New List(Of String) From {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [" & String.Join(" ", Enumerable.Range(0, pagine.Count).Select(Function(i) (5 + 2 * i) & " 0 R")) & "] /Count " & pagine.Count & " >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>"}
            For i As Integer = 0 To pagine.Count - 1
                Dim sb As New StringBuilder()
                For Each t As Testo In pagine(i)
                    ' PDF puts the baseline at y, from the page's foot; the text's top is 0.8 em above it.
                    Dim testo As String = t.Text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
                    sb.AppendFormat(inv, "BT /{0} {1} Tf {2:0.##} {3:0.##} Td ({4}) Tj ET" & vbLf, If(t.Bold, "F2", "F1"), Corpo, t.X, AltezzaPagina - t.Y - 0.8F * Corpo, testo)
                Next
                oggetti.Add(String.Format(inv, "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0:0.##} {1:0.##}] /Resources << /Font << /F1 3 0 R /F2 4 0 R >> >> /Contents {2} 0 R >>", LarghezzaPagina, AltezzaPagina, 6 + 2 * i))
                oggetti.Add("<< /Length " & ansi.GetByteCount(sb.ToString()) & " >>" & vbLf & "stream" & vbLf & sb.ToString() & "endstream")
            Next
            Using ms As New MemoryStream()
                Dim scrivi = Sub(s As String)
                                 Dim b As Byte() = ansi.GetBytes(s)
                                 ms.Write(b, 0, b.Length)
                             End Sub
                scrivi("%PDF-1.4" & vbLf)
                Dim posizioni As New List(Of Long)
                For i As Integer = 0 To oggetti.Count - 1
                    posizioni.Add(ms.Position)
                    scrivi((i + 1) & " 0 obj" & vbLf & oggetti(i) & vbLf & "endobj" & vbLf)
                Next
                Dim xref As Long = ms.Position
                scrivi("xref" & vbLf & "0 " & (oggetti.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each p As Long In posizioni
                    scrivi(p.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                scrivi("trailer" & vbLf & "<< /Size " & (oggetti.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                Return ms.ToArray()
            End Using
        End Function
    End Class

    ''' <summary>Shows the report's pages, scrolled, at the zoom asked for.</summary>
    Public Class ReportViewer
        Inherits ScrollableControl

        Public ReadOnly Property LocalReport As New LocalReport
        Private modo As DisplayMode = DisplayMode.Normal
        Public Property ZoomMode As ZoomMode = ZoomMode.Percent
        Private percento As Integer = 100
        Private pagine As List(Of List(Of Testo))
        ' The grey around and between the pages, in points.
        Private Const Bordo As Single = 8

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
        End Sub

        Public Property ZoomPercent As Integer
            Get
                Return percento
            End Get
            Set(ByVal value As Integer)
                percento = value
                Aggiorna()
            End Set
        End Property

        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
            modo = mode
            Aggiorna()
        End Sub

        Public Sub RefreshReport()
            pagine = LocalReport.Impagina()
            Aggiorna()
        End Sub

        ''' <summary>Pixels per point at the zoom in force.</summary>
        Private Function Scala() As Single
            Dim dpi As Single
            Using g As Graphics = CreateGraphics()
                dpi = g.DpiX
            End Using
            Return dpi / 72 * percento / 100
        End Function

        Private Sub Aggiorna()
            If pagine Is Nothing OrElse Not IsHandleCreated Then Return
            Dim s As Single = Scala()
            AutoScrollMinSize = New Size(CInt((LocalReport.LarghezzaPagina + 2 * Bordo) * s), CInt((pagine.Count * (LocalReport.AltezzaPagina + Bordo) + Bordo) * s))
            Invalidate()
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            Aggiorna()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If pagine Is Nothing Then Return
            Dim g As Graphics = e.Graphics
            If modo = DisplayMode.PrintLayout Then g.Clear(Color.DarkGray)
            Dim s As Single = Scala()
            ' Draws in points, scaled to pixels at the zoom.
            g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            g.ScaleTransform(s, s)
            For i As Integer = 0 To pagine.Count - 1
                Dim stato As Drawing2D.GraphicsState = g.Save()
                g.TranslateTransform(Bordo, Bordo + i * (LocalReport.AltezzaPagina + Bordo))
                If modo = DisplayMode.PrintLayout Then
                    g.FillRectangle(Brushes.White, 0, 0, LocalReport.LarghezzaPagina, LocalReport.AltezzaPagina)
                End If
                LocalReport.Disegna(g, pagine(i))
                g.Restore(stato)
            Next
        End Sub

        ''' <summary>Shows the print dialog and, on OK, prints the report's pages on the printer chosen.</summary>
        Public Function PrintDialog() As DialogResult
            Using doc As New PrintDocument(), dlg As New System.Windows.Forms.PrintDialog()
                dlg.Document = doc
                Dim risultato As DialogResult = dlg.ShowDialog(Me)
                ' With no printer installed there is nothing to print on.
                If Not doc.PrinterSettings.IsValid Then risultato = DialogResult.Cancel
                If risultato = DialogResult.OK Then
                    Dim stampa As List(Of List(Of Testo)) = LocalReport.Impagina()
                    Dim n As Integer = 0
                    AddHandler doc.PrintPage, Sub(sender As Object, e As PrintPageEventArgs)
                                                  e.Graphics.PageUnit = GraphicsUnit.Point
                                                  LocalReport.Disegna(e.Graphics, stampa(n))
                                                  n += 1
                                                  e.HasMorePages = n < stampa.Count
                                              End Sub
                    doc.Print()
                End If
                Return risultato
            End Using
        End Function
    End Class

End Namespace
