' Prints three ListView tables as a four-page report through the PrintDocument events this class
' raises on itself. BeginPrint resets the page counter and fills in default fonts and a default
' title. Each PrintPage call then picks a table by nCurrPage and writes a caption into that
' ListView's Text. PrintListView uses that caption as a key to choose column widths, table drawing
' and footer notes. The font fields are shared state: the PrintFont setter or BeginPrint creates
' them, and the Disposed handler frees them.
Imports System.Drawing.Printing

Public Class PrintHandler
    Inherits PrintDocument

    ''' <summary>
    ''' These are held by reference to the caller's controls, so a print run also overwrites their
    ''' Text and column widths on screen.
    ''' </summary>
    Private lvwInputs As ListView = Nothing
    Private lvwCosts As ListView = Nothing
    Private lvwBenefits As ListView = Nothing
    ''' <summary>
    ''' The bold, italic, header and title fonts are always derived from this base font, either in
    ''' the PrintFont setter or in BeginPrint; cells pick among them by the style of each item's own
    ''' font.
    ''' </summary>
    Private fntPrintFont As Font = Nothing
    Private fntPrintFontBold As Font = Nothing
    Private fntPrintFontItalic As Font = Nothing
    Private fntPrintFontTableHeader As Font = Nothing
    Private fntPrintFontTitle As Font = Nothing
    Private fntPrintFontPageTitle As Font = Nothing
    Private nFromPage As Integer = 0
    Private nToPage As Integer = 0
    ''' <summary>
    ''' Index of the next row to draw in the current table. PrintPage resets it to 0 for every page,
    ''' so each page starts its table from the first row.
    ''' </summary>
    Private nCurrItem As Integer = 0
    ''' <summary>
    ''' One-based page number. PrintListView reads it to draw the title only on page 1 and to print
    ''' the page number, and PrintPage increments it after drawing.
    ''' </summary>
    Private nCurrPage As Integer = 1
    ''' <summary>
    ''' An empty title tells BeginPrint to supply a default.
    ''' </summary>
    Private sTitle As String = ""

    Public Sub New(ByVal lvwInputs As ListView, ByVal lvwCosts As ListView, ByVal lvwBenefits As ListView)
        MyBase.New()

        Me.lvwInputs = lvwInputs
        Me.lvwCosts = lvwCosts
        Me.lvwBenefits = lvwBenefits
    End Sub

    ''' <summary>
    ''' Assigning a font rebuilds all five derived fonts from it: bold, italic, table header (bold),
    ''' title (size + 2, bold italic) and page title (size + 2, bold). For example, a 9pt font gives
    ''' 11pt titles. The Disposed handler also disposes the assigned font itself.
    ''' </summary>
    Public Property PrintFont() As Font
        Get
            Return fntPrintFont
        End Get
        Set(ByVal Value As Font)
            fntPrintFont = Value
            ' The previous derived fonts are disposed before they are replaced, so assigning a
            ' font repeatedly does not keep old font handles alive.
            If fntPrintFontBold IsNot Nothing Then fntPrintFontBold.Dispose()
            If fntPrintFontItalic IsNot Nothing Then fntPrintFontItalic.Dispose()
            If fntPrintFontTableHeader IsNot Nothing Then fntPrintFontTableHeader.Dispose()
            If fntPrintFontTitle IsNot Nothing Then fntPrintFontTitle.Dispose()
            If fntPrintFontPageTitle IsNot Nothing Then fntPrintFontPageTitle.Dispose()
            fntPrintFontBold = New Font(Value.FontFamily.Name, Value.Size, FontStyle.Bold)
            fntPrintFontItalic = New Font(Value.FontFamily.Name, Value.Size, FontStyle.Italic)
            ' The header font has the same style as the bold font, but it is a separate object, so
            ' each one can be disposed on its own.
            fntPrintFontTableHeader = New Font(fntPrintFont.FontFamily.Name, fntPrintFont.Size, FontStyle.Bold)
            fntPrintFontTitle = New Font(fntPrintFont.FontFamily.Name, fntPrintFont.Size + 2, FontStyle.Bold Or FontStyle.Italic)
            fntPrintFontPageTitle = New Font(fntPrintFont.FontFamily.Name, fntPrintFont.Size + 2, FontStyle.Bold)
        End Set
    End Property

    ''' <summary>
    ''' Only stored here; PrintPage selects content by nCurrPage alone.
    ''' </summary>
    Public Property FromPage() As Integer
        Get
            Return nFromPage
        End Get
        Set(ByVal Value As Integer)
            nFromPage = Value
        End Set
    End Property

    Public Property ToPage() As Integer
        Get
            Return nToPage
        End Get
        Set(ByVal Value As Integer)
            nToPage = Value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return sTitle
        End Get
        Set(ByVal Value As String)
            sTitle = Value
        End Set
    End Property

    ''' <summary>
    ''' BeginPrint runs once per print job, before the first page. Resetting nCurrPage lets a second
    ''' Print or preview start again at page 1.
    ''' </summary>
    Private Sub PrintHandler_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.BeginPrint
        nCurrPage = 1
        ' Arial 8 with 10pt titles is used only when no PrintFont was assigned before printing.
        If (fntPrintFont Is Nothing) Then
            fntPrintFont = New Font("Arial", 8)
            fntPrintFontBold = New Font("Arial", 8, FontStyle.Bold)
            fntPrintFontItalic = New Font("Arial", 8, FontStyle.Italic)
            fntPrintFontTableHeader = New Font("Arial", 8, FontStyle.Bold)
            fntPrintFontTitle = New Font("Arial", 10, FontStyle.Bold Or FontStyle.Italic)
            fntPrintFontPageTitle = New Font("Arial", 10, FontStyle.Bold)
        End If
        ' Once the default title is assigned, sTitle is no longer empty, so later jobs reuse the
        ' same timestamped title.
        If (sTitle.Length = 0) Then
            sTitle = "Obesity Cost Calculator Report (" & Now & ")"
        End If
    End Sub

    ''' <summary>
    ''' Pages 1 to 3 set HasMorePages to True and page 4 sets it to False, so a job always has
    ''' exactly four pages. The caption written into each ListView's Text decides how PrintListView
    ''' lays out the page.
    ''' </summary>
    Private Sub PrintHandler_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Me.PrintPage
        Select Case nCurrPage
            Case 1
                nCurrItem = 0
                lvwInputs.Text = "Input Summary"
                Me.PrintListView(lvwInputs, e)
                e.HasMorePages = True
            Case 2
                nCurrItem = 0
                lvwCosts.Text = "Estimated Annual Costs"
                Me.PrintListView(lvwCosts, e)
                e.HasMorePages = True
            Case 3
                nCurrItem = 0
                ' With no benefits list, PrintListView skips the table and footer blocks and draws
                ' only the notes heading, closing line and page number.
                If (Not (lvwBenefits Is Nothing)) Then
                    lvwBenefits.Text = "Intervention Module"
                End If
                Me.PrintListView(lvwBenefits, e)
                e.HasMorePages = True
            ' The "(cont'd)" caption makes PrintListView skip the table entirely. Page 4 therefore
            ' shows only the caption and the long block of explanatory notes.
            Case 4
                nCurrItem = 0
                If (Not (lvwBenefits Is Nothing)) Then
                    lvwBenefits.Text = "Intervention Module (cont'd)"
                End If
                Me.PrintListView(lvwBenefits, e)
                e.HasMorePages = False
        End Select
        nCurrPage += 1
    End Sub

    Private Sub PrintHandler_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles Me.EndPrint
    End Sub

    Private Sub PrintHandler_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' This lets disposal carry on past fonts that are Nothing, for example when nothing was
        ' ever printed and no font was assigned.
        On Error Resume Next
        fntPrintFont.Dispose()
        fntPrintFontBold.Dispose()
        fntPrintFontItalic.Dispose()
        fntPrintFontTableHeader.Dispose()
        fntPrintFontTitle.Dispose()
        fntPrintFontPageTitle.Dispose()
    End Sub

    ''' <summary>
    ''' Layout works in text lines of height fh below MarginBounds.Top, and nY counts lines until
    ''' the footer turns it into a y coordinate. The method draws the page-1 title, the caption, the
    ''' header band, as many rows as fit, the caption-specific notes, a closing line and a centered
    ''' page number.
    ''' </summary>
    Private Sub PrintListView(ByVal lvwSource As ListView, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim gr As Graphics = e.Graphics
        Dim fY As Single = e.MarginBounds.Top
        Dim fX As Single = e.MarginBounds.Left
        Dim fh As Single = fntPrintFont.GetHeight(gr)
        ' For example, a 1000-unit margin height with a 12.5-unit line height gives 80 lines for
        ' the row loop's limit.
        Dim nLinesPerPage As Single = e.MarginBounds.Height / fh
        Dim nY As Integer = 0
        Dim nW As Integer = 0
        ' Left alignment uses the generic default format. Center and right are also centered
        ' vertically for the header and the cells. All three are created on each call and disposed
        ' at the end.
        Dim sFrmL As StringFormat = New StringFormat(StringFormat.GenericDefault)
        Dim sFrmC As StringFormat = New StringFormat()
        Dim sFrmR As StringFormat = New StringFormat()
        Dim nTextY As Single = 0
        Dim nTextW As Integer = 0
        Dim fYOffset As Single = 0
        Dim columns As ArrayList
        Dim fntCell As Font
        Dim fontCurr As Font
        Dim rect As RectangleF
        Dim stfText As StringFormat
        Dim x As Single
        Dim y As Single
        Dim cx As Single
        Dim cy As Single
        Dim ss As String
        Dim header As ColumnHeader
        Dim brushFont As Brush
        Dim item As ListViewItem
        Dim col As ColumnHeader

        sFrmC.Alignment = StringAlignment.Center
        sFrmC.LineAlignment = StringAlignment.Center
        sFrmR.Alignment = StringAlignment.Far
        sFrmR.LineAlignment = StringAlignment.Center

        ' Print the title
        If (nCurrPage = 1) And (sTitle.Length > 0) Then
            Dim sizeTitle As SizeF = gr.MeasureString(sTitle, fntPrintFontTitle)
            ' On page 1 this pushes the caption below the title; on other pages the offset stays
            ' 0.
            fYOffset = sizeTitle.Height  ' Title is actually printed below coords
            gr.DrawString(sTitle, fntPrintFontTitle, Brushes.Black, fX, fY)
        End If
        nY = 2

        ' Print the table caption
        If (lvwSource IsNot Nothing) Then
            If (lvwSource.Text.Length > 0) Then
                gr.DrawString(lvwSource.Text, fntPrintFontPageTitle, Brushes.Black, fX, fY + fYOffset)
                nY += 1
            End If

            ' On the continuation page the table is not drawn at all; only the footer notes
            ' follow.
            If lvwSource.Text <> "Intervention Module (cont'd)" Then
                nW = 0
                If lvwSource.Text = "Input Summary" Then

                    ' The widths are fixed per caption and written back to the live control. The
                    ' Input Summary list must have at least 7 columns, the costs list 6, and any
                    ' other list 3, or indexing throws.
                    lvwSource.Columns(0).Width = 200
                    lvwSource.Columns(1).Width = 80
                    lvwSource.Columns(2).Width = 80
                    lvwSource.Columns(3).Width = 80
                    lvwSource.Columns(4).Width = 80
                    lvwSource.Columns(5).Width = 80
                    lvwSource.Columns(6).Width = 200
                ElseIf lvwSource.Text = "Estimated Annual Costs" Then

                    lvwSource.Columns(0).Width = 300
                    lvwSource.Columns(1).Width = 100
                    lvwSource.Columns(2).Width = 100
                    lvwSource.Columns(3).Width = 100
                    lvwSource.Columns(4).Width = 100
                    lvwSource.Columns(5).Width = 100
                Else

                    lvwSource.Columns(0).Width = 450
                    lvwSource.Columns(1).Width = 150
                    lvwSource.Columns(2).Width = 150
                End If

                ' The total width is clipped to the printable width. For example, the Input
                ' Summary widths sum to 200 + 5 × 80 + 200 = 800, and on a 650-wide margin nW
                ' becomes 650.
                For Each header In lvwSource.Columns
                    nW += header.Width
                Next
                If nW > e.MarginBounds.Width Then
                    nW = e.MarginBounds.Width
                End If

                ' Print the column headers
                x = fX
                y = fY + (nY) * fh
                cx = 0
                cy = fh
                columns = New ArrayList()
                ' Each column rectangle is clipped at fX + nW. With fX = 100 and nW = 650 the
                ' limit is 750: columns 0 to 5 end at x = 700, so column 6 shrinks from 200 to 50,
                ' and any later column would get zero width.
                For Each header In lvwSource.Columns
                    cx = header.Width
                    If (cx + x) > (nW + fX) Then
                        cx = (nW + fX) - x
                    End If
                    ' Rectangles are added in Columns order, so header.Index indexes this list
                    ' later.
                    columns.Add(New RectangleF(x, y, cx, cy))
                    x += cx
                    If x > (nW + fX) Then
                        x = (nW + fX)
                    End If
                Next
                ' The silver band and its outline cover the whole header row; the per-column
                ' separators are drawn on top of it below.
                gr.FillRectangle(Brushes.Silver, New Rectangle(CType(fX, Integer), fY + nY * fh, nW, fh))
                gr.DrawRectangle(Pens.Black, New Rectangle(CType(fX, Integer), fY + nY * fh, nW, fh))
                For Each header In lvwSource.Columns
                    rect = CType(columns(header.Index), RectangleF)
                    gr.DrawString(header.Text, fntPrintFontTableHeader, Brushes.Black, rect, sFrmC)
                    ' The first column gets no separator because the outline already provides the
                    ' left edge.
                    If header.Index > 0 Then gr.DrawLine(Pens.Black, rect.Location, New PointF(rect.Left, rect.Top + fh))
                Next
                nY += 1

                ' print each entry of that row

                While (Me.nCurrItem < lvwSource.Items.Count) And (nY < nLinesPerPage)
                    item = lvwSource.Items(Me.nCurrItem)
                    ' The row top is converted to a whole number, so every row's border lines sit
                    ' on integer coordinates.
                    y = CType(fY + nY * fh, Integer)
                    ' Each row draws its own bottom and right borders; the per-cell line drawn
                    ' further down supplies each cell's left border.
                    gr.DrawLine(Pens.Black, fX, y + fh, fX + nW, y + fh)
                    gr.DrawLine(Pens.Black, fX + nW, y, fX + nW, y + fh)
                    brushFont = Brushes.Black
                    For Each col In lvwSource.Columns
                        rect = CType(columns(col.Index), RectangleF)
                        rect.Y = y
                        If col.Index = 0 Then
                            ss = item.Text
                            fontCurr = item.Font
                        Else
                            ' When a row has fewer subitems than columns, the missing cells
                            ' print blank.
                            If col.Index < item.SubItems.Count Then
                                ss = item.SubItems(col.Index).Text
                                fontCurr = item.SubItems(col.Index).Font
                            Else
                                ss = ""
                            End If
                            brushFont = Brushes.Black
                        End If

                        ' The cell alignment follows the column's TextAlign. LineAlignment is set
                        ' every time because the shared format objects are reused across cells.
                        Select Case col.TextAlign
                            Case HorizontalAlignment.Left
                                stfText = sFrmL
                            Case HorizontalAlignment.Center
                                stfText = sFrmC
                            Case HorizontalAlignment.Right
                                stfText = sFrmR
                        End Select
                        stfText.LineAlignment = StringAlignment.Center
                        ' Only an exact Bold or Italic style is mapped to the bold or italic print
                        ' font; combined styles such as Bold Or Italic fall back to the regular
                        ' font. Italic items print in italic, which is what the Input Summary
                        ' footnote refers to.
                        Select Case fontCurr.Style
                            Case FontStyle.Bold
                                fntCell = fntPrintFontBold
                            Case FontStyle.Italic
                                fntCell = fntPrintFontItalic
                            Case Else
                                fntCell = fntPrintFont
                        End Select

                        gr.DrawString(ss, fntCell, brushFont, rect, stfText)
                        gr.DrawLine(Pens.Black, rect.Location, New PointF(rect.Left, rect.Top + fh))
                    Next
                    nY += 1
                    nCurrItem += 1
                End While

            End If
        End If

        ' Print the footer
        nY = CType(fY + (nY + 1) * fh, Integer)
        ' The null-conditional access makes every comparison here false for a missing list, except
        ' the "<>" test below, so only the notes heading prints.
        If (lvwSource?.Text = "Input Summary") Then
            gr.DrawString("Unless otherwise specified, italicized inputs have been estimated by the calculator using industry-specific averages.", fntPrintFont, Brushes.Black, e.MarginBounds.Left, nY)
            gr.DrawString("Prevalence estimates based on data from NHIS, BRFSS and NHANES.  Compensation estimates based on CPS and NHIS.*", fntPrintFont, Brushes.Black, e.MarginBounds.Left, nY + System.Convert.ToInt32(1 * fh))
            ' Line offsets use the rounded fh, so 12.5 becomes 12 and the 3-line advance is 36
            ' units. That is two footer lines plus one blank line.
            nY += 3 * System.Convert.ToInt32(fh)
        ElseIf (lvwSource?.Text = "Estimated Annual Costs") Then

            gr.DrawString("High-BMI attributable cost estimates represent the expected additional costs per year due to overweight and obesity (2007 $).", fntPrintFont, Brushes.Black, e.MarginBounds.Left, nY)
            gr.DrawString("Cost estimates based on data from NHIS and MEPS. All costs of high BMI are assumed to accrue to employers. Actual costs may be ", _
            fntPrintFont, Brushes.Black, e.MarginBounds.Left, nY + System.Convert.ToInt32(1 * fh))
            gr.DrawString("higher or lower than those presented.  Total costs may not equal the sum of medical and work loss costs due to rounding.", _
            fntPrintFont, Brushes.Black, e.MarginBounds.Left, nY + System.Convert.ToInt32(2 * fh))

            nY += 4 * System.Convert.ToInt32(fh)
        End If
        ' The "*Notes:" heading is drawn on every page except the one captioned "Intervention
        ' Module".
        If lvwSource?.Text <> "Intervention Module" Then gr.DrawString("*Notes:", fntPrintFont, Brushes.Black, e.MarginBounds.Left, nY)
        ' Note lines are indented 5 units and start one line below the heading.
        If lvwSource?.Text = "Input Summary" Then
            gr.DrawString("+ NHIS = National Health Interview Survey", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(1 * fh))
            gr.DrawString("+ BRFSS = Behavioral Risk Factor Surveillance System", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(2 * fh))
            gr.DrawString("+ NHANES = National Health and Nutrition Examination Survey", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(3 * fh))
            gr.DrawString("+ CPS = Current Population Survey", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(4 * fh))
            ' The last note sits at nY + 4 lines, so after this advance the closing line, drawn at
            ' nY + 2 lines, falls one blank line below it.
            nY += 4 * System.Convert.ToInt32(fh)
        ElseIf lvwSource?.Text = "Estimated Annual Costs" Then
            gr.DrawString("+ Figures represent estimated costs to employers/insurers due to obesity.  Actual costs may be higher or lower than those presented.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(1 * fh))
            gr.DrawString("+ These costs may be larger than potential savings because not all obesity-related conditions may be reversible.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(2 * fh))
            ' Only two notes were drawn, so this leaves a three-line gap before the closing line.
            nY += 4 * System.Convert.ToInt32(fh)
        ElseIf lvwSource?.Text = "Intervention Module (cont'd)" Then
            gr.DrawString("+ Target population: overwt = overweight, ob = obese", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(1 * fh))
            gr.DrawString("+ Expected participation rate: Share of the target population likely to participate in the intervention. For example, if the target population is Obese 3,", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(2 * fh))
            gr.DrawString("then an expected participation rate of 50% means that half of the Obese 3 individuals at the company will participate.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(3 * fh))
            gr.DrawString("+ Expected weight loss / percentage of weight lost: Expected weight loss resulting from participation in the intervention can be entered ", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(4 * fh))
            gr.DrawString("either as i) average pounds (lbs) or kilograms (kgs) or ii) average percent of body weight and is allowed to vary over time. ", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(5 * fh))
            gr.DrawString("+ Always express weight loss as relative to the initial baseline.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(6 * fh))
            gr.DrawString("   > For example, when weight loss in both Year 1 and subsequent years is 10 lbs, the intervention reduces weight by 10 lbs in Year 1 and maintains that new weight in following years.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(7 * fh))
            gr.DrawString("   > When weight loss is 10 lbs in Year 1 and 5 lbs in subsequent years, the intervention initially reduces weight by 10 lbs but 5 lbs of weight regain occurs in subsequent", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(8 * fh))
            gr.DrawString("     years, for a net loss relative to initial weight of 5 lbs.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(9 * fh))
            gr.DrawString("   > Literature indicates that it is common for obesity interventions to be effective in the short run but less effective in the long run.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(10 * fh))
            gr.DrawString("+ Annual discount rate: The discount rate is used to convert the value of costs and savings in the future to current dollar values. It should equal the rate", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(11 * fh))
            gr.DrawString("of return on investments after adjusting for inflation.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(12 * fh))
            gr.DrawString("+ Predicted number of participants per year: Estimated by applying the expected participation rate to the size of the target population. The size of the target", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(13 * fh))
            gr.DrawString("population at the company is based on the prevalence estimates given in the Input Summary.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(14 * fh))
            gr.DrawString("+ Costs and benefits begin accruing in year 1.", fntPrintFont, _
            Brushes.Black, e.MarginBounds.Left + 5, nY + System.Convert.ToInt32(15 * fh))
            nY += 26 * System.Convert.ToInt32(fh)
        End If

        gr.DrawString("© 2004-2007 LordeNor.  All rights reserved.", fntPrintFont, _
        Brushes.Black, e.MarginBounds.Left, nY + System.Convert.ToInt32(2 * fh))

        ' The page number goes two lines below the bottom margin and is centered across the full
        ' page width, not just the margin width.
        nTextY = e.MarginBounds.Top + e.MarginBounds.Height + fh + fh
        nTextW = CType(gr.MeasureString("Page " & nCurrPage.ToString, fntPrintFont).Width, Integer)
        gr.DrawString("Page " & nCurrPage.ToString, fntPrintFont, Brushes.Black, _
         CType((e.PageBounds.Width - nTextW) / 2, Integer), nTextY)
        ' These formats are created on each call, so they are released here before the next page
        ' builds new ones.
        sFrmL.Dispose()
        sFrmC.Dispose()
        sFrmR.Dispose()
    End Sub

End Class
