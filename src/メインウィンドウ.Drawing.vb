' Custom painting for the main form: owner-drawn layout of two list boxes whose string items are
' either file paths or marker strings, plus gradient backgrounds for the form, menus, panels and
' tool strips. For each list box, MeasureItem and DrawItem sort an item into the same categories.
' MeasureItem fixes the row height (45 for an existing file, 1 for listspace, measured 12-point
' text otherwise), and DrawItem then lays out the icon and text inside that height. Option Compare
' Text makes every marker comparison below case-insensitive. The paint handlers share one pattern:
' build a LinearGradientBrush from the ProfessionalColors menu-strip gradient pair, fill, dispose,
' and swallow any exception.
Option Compare Text

Imports System.Runtime.InteropServices
Imports System.IO

Partial Public Class メインウィンドウ
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Platform-invoke declaration of the uxtheme SetWindowTheme function; CharSet.Unicode marshals
    ''' both strings as UTF-16, and the Integer result carries the native HRESULT.
    ''' </summary>
    <DllImport("uxtheme.dll", CharSet:=CharSet.Unicode)> _
    Private Shared Function SetWindowTheme(ByVal hwnd As IntPtr, ByVal subAppName As [String], ByVal subIdList As [String]) As Integer
    End Function

    ''' <summary>
    ''' Returns a new array of exactly newSize bytes: shorter input is copied and zero-padded,
    ''' longer input is XOR-folded so every input byte still affects the result.
    ''' </summary>
    Private Shared Function ResizeBytesArray(ByVal bytes As Byte(), ByVal newSize As Integer) As Byte()
        ' VB array bounds are inclusive, so newSize - 1 yields newSize elements, all starting at
        ' zero; with newSize 0 and a non-empty input, the fold loop below throws
        ' IndexOutOfRangeException on newBytes(0).
        Dim newBytes As Byte() = New Byte(newSize - 1) {}
        ' Copy path, e.g. 3 bytes into newSize 5 gives b0, b1, b2, 0, 0.
        If bytes.Length <= newSize Then
            For i As Integer = 0 To bytes.Length - 1
                newBytes(i) = bytes(i)
            Next
        Else
            ' Fold path, e.g. 5 bytes into newSize 2: newBytes(0) = b0 Xor b2 Xor b4 and
            ' newBytes(1) = b1 Xor b3, because the write index wraps back to 0 at the end of the
            ' target.
            Dim newIndex As Integer = 0
            For i As Integer = 0 To bytes.Length - 1
                newBytes(newIndex) = newBytes(newIndex) Xor bytes(i)
                newIndex += 1
                If newIndex >= newBytes.Length Then
                    newIndex = 0
                End If
            Next
        End If
        Return newBytes
    End Function

    ''' <summary>
    ''' Its signature matches EventHandler, so it can serve as a frame-change callback; invalidating
    ''' the whole form queues a repaint that draws the next frame.
    ''' </summary>
    Private Sub Image_FrameChanged(ByVal o As Object, ByVal e As EventArgs)

        Me.Invalidate()
    End Sub


    ''' <summary>
    ''' Owner-draws one ListBox1 row from its string: an existing file path gets an icon and its
    ''' bare file name, listspace is painted invisibly, the status messages are centred at 9 point,
    ''' other text is centred at 12 point, and an empty string is removed from the list.
    ''' </summary>
    Private Sub ListBox1_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox1.DrawItem
        Try
            ' Selected or not, the row is filled white, so no selection highlight ever appears.
            If e.State = DrawItemState.NoAccelerator + DrawItemState.NoFocusRect + DrawItemState.Selected Then
                e.Graphics.FillRectangle(Brushes.White, e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
            Else
                e.Graphics.FillRectangle(Brushes.White, e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
            End If
            e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
            Dim sf As New StringFormat
            ' Text that overflows its rectangle is cut at a character boundary and ends with an
            ' ellipsis.
            sf.Trimming = StringTrimming.EllipsisCharacter
            sf.LineAlignment = StringAlignment.Near

            ' Only row 0 also checks for the searchwait and search404 messages; later rows with
            ' the same text fall through to the generic 12-point branch.
            If e.Index = 0 Then
                Dim str As String = CType(sender, ListBox).Items(e.Index).ToString

                ' Checked against the file system on every repaint, so a path whose file has been
                ' deleted is redrawn as plain centred text.
                If System.IO.File.Exists(str) Then
                    ' The 32x32 icon sits at x+2, y+6, and the name starts at x+34 just to its
                    ' right; MeasureItem's 45-pixel row leaves 7 pixels below the icon.
                    e.Graphics.DrawImage(My.Resources.documenticon, e.Bounds.X + 2, e.Bounds.Y + 6, 32, 32)
                    Dim rect As New RectangleF(e.Bounds.X + 34 _
                                               , e.Bounds.Y + 6 _
                                               , Me.ListBox1.ClientRectangle.Width - 34 _
                                               , 32)
                    ' Only the name is shown, e.g. a path ending in report.txt is drawn as report.
                    e.Graphics.DrawString(Path.GetFileNameWithoutExtension(str) _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 9, FontStyle.Regular) _
                                          , New SolidBrush(Color.Black) _
                                          , rect _
                                          , sf)


                ElseIf str = listspace Then
                    ' White text on the white fill leaves the row blank; MeasureItem makes it 1
                    ' pixel high, so it acts as a thin spacer.
                    e.Graphics.DrawString(str _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                          , New SolidBrush(Color.White) _
                                          , e.Bounds _
                                          , sf)
                ElseIf str = searchwait Then

                    Dim rect As New RectangleF(e.Bounds.X + 2 _
                                             , e.Bounds.Y + 2 _
                                             , Me.ListBox1.ClientRectangle.Width - 2 _
                                             , e.Bounds.Height)
                    sf.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(str _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 9, FontStyle.Regular) _
                                          , New SolidBrush(Color.Black) _
                                          , rect _
                                          , sf)

                ElseIf str = search404.ToString.Replace("{0}", 検索ペイン.Text) Then
                    ' This matches only while 検索ペイン.Text still equals the text that was
                    ' substituted for {0} when the message was added; if the pane text changes
                    ' first, the row is drawn by the generic branch instead.
                    Dim rect As New RectangleF(e.Bounds.X + 2 _
                                             , e.Bounds.Y + 2 _
                                             , Me.ListBox1.ClientRectangle.Width - 2 _
                                             , e.Bounds.Height)
                    sf.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(str _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 9, FontStyle.Regular) _
                                          , New SolidBrush(Color.Black) _
                                          , rect _
                                          , sf)

                ElseIf str <> "" Then
                    ' The 8-pixel top offset plus centring at 12 point uses the same font
                    ' MeasureItem used for the height; the rectangle is as tall as the row, so the
                    ' last 8 pixels of text can be clipped.
                    Dim rect As New RectangleF(e.Bounds.X + 2 _
                                             , e.Bounds.Y + 8 _
                                             , Me.ListBox1.ClientRectangle.Width - 2 _
                                             , e.Bounds.Height)
                    sf.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(str _
                                       , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                       , New SolidBrush(Color.Black) _
                                       , rect _
                                       , sf)
                Else
                    ' An empty item is removed from inside the paint handler, which changes the
                    ' indexes of every later item.
                    ListBox1.Items.RemoveAt(e.Index)
                End If

            Else
                ' Rows after the first recognise only file paths, listspace and generic text.
                Dim str As String = CType(sender, ListBox).Items(e.Index).ToString
                If System.IO.File.Exists(str) Then
                    e.Graphics.DrawImage(My.Resources.documenticon, e.Bounds.X + 2, e.Bounds.Y + 6, 32, 32)
                    Dim rect As New RectangleF(e.Bounds.X + 34 _
                                               , e.Bounds.Y + 6 _
                                               , Me.ListBox1.ClientRectangle.Width - 34 _
                                               , 32)
                    e.Graphics.DrawString(Path.GetFileNameWithoutExtension(str) _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 9, FontStyle.Regular) _
                                          , New SolidBrush(Color.Black) _
                                          , rect _
                                          , sf)

                ElseIf str = listspace Then
                    e.Graphics.DrawString(str _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                          , New SolidBrush(Color.White) _
                                          , e.Bounds _
                                          , sf)
                ElseIf str <> "" Then
                    Dim rect As New RectangleF(e.Bounds.X + 2 _
                                             , e.Bounds.Y + 8 _
                                             , Me.ListBox1.ClientRectangle.Width - 2 _
                                             , e.Bounds.Height)
                    sf.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(str _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                          , New SolidBrush(Color.Black) _
                                          , rect _
                                          , sf)
                Else
                    ListBox1.Items.RemoveAt(e.Index)
                End If

            End If


            ' Draws a DimGray separator along the top edge of each row from index 1 on, except for
            ' listspace rows, so spacers do not get an extra line.
            If e.Index >= 1 AndAlso e.Index <> Me.ListBox1.Items.Count AndAlso Not ListBox1.Items(e.Index) = listspace Then
                e.Graphics.DrawLine(Pens.DimGray, e.Bounds.X, e.Bounds.Y, Me.ListBox1.ClientRectangle.Width, e.Bounds.Y)
            End If
            ' Reached only when no exception occurred; the catch below silently drops any failure,
            ' such as an out-of-range index, so one bad row never stops painting.
            sf.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same layout rules as ListBox1_DrawItem, with word-level ellipsis trimming and a kanren404
    ''' marker (image plus left-aligned text) recognised at any index; there is no searchwait or
    ''' search404 handling.
    ''' </summary>
    Private Sub ListBox2_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles ListBox2.DrawItem
        Try
            If e.State = DrawItemState.NoAccelerator + DrawItemState.NoFocusRect + DrawItemState.Selected Then
                e.Graphics.FillRectangle(Brushes.White, e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
            Else
                e.Graphics.FillRectangle(Brushes.White, e.Bounds.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
            End If
            e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
            Dim sf As New StringFormat
            sf.Trimming = StringTrimming.EllipsisWord
            sf.LineAlignment = StringAlignment.Near

            If e.Index = 0 Then
                Dim str As String = CType(sender, ListBox).Items(e.Index).ToString

                If System.IO.File.Exists(str) Then
                    e.Graphics.DrawImage(My.Resources.documenticon, e.Bounds.X + 2, e.Bounds.Y + 6, 32, 32)
                    Dim rect As New RectangleF(e.Bounds.X + 34 _
                                               , e.Bounds.Y + 6 _
                                               , Me.ListBox2.ClientRectangle.Width - 34 _
                                               , 32)
                    e.Graphics.DrawString(Path.GetFileNameWithoutExtension(str) _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 9, FontStyle.Regular) _
                                          , New SolidBrush(Color.Black) _
                                          , rect _
                                          , sf)


                ElseIf str = kanren404 Then
                    ' The 48x48 image is drawn at x+2, and the text starts at x+48, left-aligned,
                    ' so it overlaps the image's last 2 pixels.
                    e.Graphics.DrawImage(My.Resources.kanren404, e.Bounds.X + 2, e.Bounds.Y + 4, 48, 48)
                    Dim rect As New RectangleF(e.Bounds.X + 48 _
                                              , e.Bounds.Y + 4 _
                                              , Me.ListBox2.ClientRectangle.Width - 48 _
                                              , e.Bounds.Height)
                    sf.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(str _
                                         , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                         , New SolidBrush(Color.Black) _
                                         , rect _
                                         , sf)
                ElseIf str = listspace Then
                    e.Graphics.DrawString(str _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                          , New SolidBrush(Color.White) _
                                          , e.Bounds _
                                          , sf)

                ElseIf str <> "" Then
                    Dim rect As New RectangleF(e.Bounds.X + 2 _
                                             , e.Bounds.Y + 8 _
                                             , Me.ListBox2.ClientRectangle.Width - 2 _
                                             , e.Bounds.Height)
                    sf.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(str _
                                       , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                       , New SolidBrush(Color.Black) _
                                       , rect _
                                       , sf)
                Else
                    ListBox2.Items.RemoveAt(e.Index)
                End If

            Else
                Dim str As String = CType(sender, ListBox).Items(e.Index).ToString
                If System.IO.File.Exists(str) Then
                    e.Graphics.DrawImage(My.Resources.documenticon, e.Bounds.X + 2, e.Bounds.Y + 6, 32, 32)
                    Dim rect As New RectangleF(e.Bounds.X + 34 _
                                               , e.Bounds.Y + 6 _
                                               , Me.ListBox2.ClientRectangle.Width - 34 _
                                               , 32)
                    e.Graphics.DrawString(Path.GetFileNameWithoutExtension(str) _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 9, FontStyle.Regular) _
                                          , New SolidBrush(Color.Black) _
                                          , rect _
                                          , sf)

                ElseIf str = kanren404 Then
                    e.Graphics.DrawImage(My.Resources.kanren404, e.Bounds.X + 2, e.Bounds.Y + 4, 48, 48)
                    Dim rect As New RectangleF(e.Bounds.X + 48 _
                                              , e.Bounds.Y + 4 _
                                              , Me.ListBox2.ClientRectangle.Width - 48 _
                                              , e.Bounds.Height)
                    sf.Alignment = StringAlignment.Near
                    e.Graphics.DrawString(str _
                                         , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                         , New SolidBrush(Color.Black) _
                                         , rect _
                                         , sf)

                ElseIf str = listspace Then
                    e.Graphics.DrawString(str _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                          , New SolidBrush(Color.White) _
                                          , e.Bounds _
                                          , sf)

                ElseIf str <> "" Then
                    Dim rect As New RectangleF(e.Bounds.X + 2 _
                                             , e.Bounds.Y + 8 _
                                             , Me.ListBox2.ClientRectangle.Width - 2 _
                                             , e.Bounds.Height)
                    sf.Alignment = StringAlignment.Center
                    e.Graphics.DrawString(str _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                          , New SolidBrush(Color.Black) _
                                          , rect _
                                          , sf)
                ElseIf str = listspace Then
                    e.Graphics.DrawString(str _
                                          , New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular) _
                                          , New SolidBrush(Color.White) _
                                          , e.Bounds _
                                          , sf)
                Else
                    ' As in ListBox1, an empty item is removed during painting.
                    ListBox2.Items.RemoveAt(e.Index)
                End If

            End If


            ' Same separator rule as ListBox1: a top line on every row after the first, except
            ' spacer rows.
            If e.Index >= 1 AndAlso e.Index <> Me.ListBox2.Items.Count AndAlso Not ListBox2.Items(e.Index) = listspace Then
                e.Graphics.DrawLine(Pens.DimGray, e.Bounds.X, e.Bounds.Y, Me.ListBox2.ClientRectangle.Width, e.Bounds.Y)
            End If
            sf.Dispose()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Supplies each ListBox1 row height before it is drawn, using the same categories that
    ''' DrawItem checks.
    ''' </summary>
    Private Sub ListBox1_MeasureItem(sender As Object, e As System.Windows.Forms.MeasureItemEventArgs) Handles ListBox1.MeasureItem
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Near
        sf.Trimming = StringTrimming.EllipsisCharacter
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
        ' Forces MeasureString to report pixels, the unit ItemHeight expects.
        e.Graphics.PageUnit = GraphicsUnit.Pixel
        Dim str As String = CType(sender, ListBox).Items(e.Index).ToString
        If System.IO.File.Exists(str) Then
            ' Fixed height for file rows: the 6-pixel offset plus the 32-pixel icon, with margin
            ' below.
            e.ItemHeight = 45
        ElseIf str = listspace Then
            ' Spacer rows get 1 pixel, which DrawItem fills with invisible text.
            e.ItemHeight = 1
        Else
            ' The width limit makes long text wrap, so the returned height grows by one line per
            ' wrap at 12 point; this covers the status messages too, even though row 0 draws them
            ' at 9 point.
            Dim size As SizeF = e.Graphics.MeasureString(str, New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular), ListBox1.ClientSize.Width, sf)
            ' Convert.ToInt32 rounds to the nearest integer with ties to even, e.g. 37.6 becomes
            ' 38, 36.5 becomes 36 and 37.5 becomes 38.
            e.ItemHeight = Convert.ToInt32(size.Height)
        End If

    End Sub
    ''' <summary>
    ''' Same height rules for ListBox2; kanren404 rows are measured as plain 12-point text, not by
    ''' the 48-pixel image height.
    ''' </summary>
    Private Sub ListBox2_MeasureItem(sender As Object, e As System.Windows.Forms.MeasureItemEventArgs) Handles ListBox2.MeasureItem
        Dim sf As New StringFormat
        sf.LineAlignment = StringAlignment.Near
        sf.Trimming = StringTrimming.EllipsisCharacter
        ' Measured with AntiAlias, while ListBox2_DrawItem draws with ClearTypeGridFit, so the
        ' measured and drawn text widths can differ slightly.
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        e.Graphics.PageUnit = GraphicsUnit.Pixel
        Dim str As String = CType(sender, ListBox).Items(e.Index).ToString
        If System.IO.File.Exists(str) Then
            e.ItemHeight = 45
        ElseIf str = listspace Then
            e.ItemHeight = 1
        Else
            Dim size As SizeF = e.Graphics.MeasureString(str, New Font(SystemInformation.MenuFont.FontFamily, 12, FontStyle.Regular), ListBox2.ClientSize.Width, sf)
            e.ItemHeight = Convert.ToInt32(size.Height)
        End If

    End Sub

    ''' <summary>
    ''' Fills a horizontal gradient from MenuStripGradientBegin on the left to MenuStripGradientEnd
    ''' on the right; the rectangle always takes TableLayoutPanel1's size, whichever of the four
    ''' controls is being painted.
    ''' </summary>
    Private Sub m1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MenuStrip1.Paint, TableLayoutPanel1.Paint, Panel1.Paint, TabControl1.Paint
        Try
            Dim forecolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientBegin
            Dim backcolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientEnd
            Dim brush As System.Drawing.Drawing2D.LinearGradientBrush
            Dim gradientRectangle As System.Drawing.RectangleF = New System.Drawing.RectangleF(0, 0, TableLayoutPanel1.Width, TableLayoutPanel1.Height)
            brush = New System.Drawing.Drawing2D.LinearGradientBrush(gradientRectangle, forecolor, backcolor, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
            Dim g As Graphics = e.Graphics
            g.FillRectangle(brush, gradientRectangle)
            brush.Dispose()
            ' This is a shared ToolStripManager setting, so setting it here affects how every
            ' ToolStrip in the application renders, not only the control being painted.
            ToolStripManager.VisualStylesEnabled = True
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Vertical gradient from MenuStripGradientEnd at the top to MenuStripGradientBegin at the
    ''' bottom, again sized from TableLayoutPanel1; TabControl1 and TableLayoutPanel1 are also
    ''' handled by m1_Paint, so both fills run on those controls.
    ''' </summary>
    Private Sub tb1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles TabControl1.Paint, TableLayoutPanel1.Paint
        Try
            Dim forecolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientBegin
            Dim backcolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientEnd
            Dim brush As System.Drawing.Drawing2D.LinearGradientBrush
            Dim gradientRectangle As System.Drawing.RectangleF = New System.Drawing.RectangleF(0, 0, TableLayoutPanel1.Width, TableLayoutPanel1.Height)

            ' The first colour passed is the gradient's start, so backcolor lands at the top edge
            ' here.
            brush = New System.Drawing.Drawing2D.LinearGradientBrush(gradientRectangle, backcolor, forecolor, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
            Dim g As Graphics = e.Graphics
            g.FillRectangle(brush, gradientRectangle)
            brush.Dispose()
            ToolStripManager.VisualStylesEnabled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Horizontal gradient across the full form width at MenuStrip2's height.
    ''' </summary>
    Private Sub m2_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MenuStrip2.Paint
        Try
            Dim backcolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientEnd
            Dim forecolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientBegin
            Dim brush As System.Drawing.Drawing2D.LinearGradientBrush
            Dim gradientRectangle As System.Drawing.RectangleF = New System.Drawing.RectangleF(0, 0, Me.Width, MenuStrip2.Height)
            brush = New System.Drawing.Drawing2D.LinearGradientBrush(gradientRectangle, forecolor, backcolor, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
            Dim g As Graphics = e.Graphics
            g.FillRectangle(brush, gradientRectangle)
            brush.Dispose()
            ToolStripManager.VisualStylesEnabled = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' One handler for eight tool strips; each is filled with a vertical gradient sized from
    ''' ToolStrip2, so a strip larger than ToolStrip2 has an unfilled margin.
    ''' </summary>
    Private Sub t2_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles ToolStrip2.Paint, ToolStrip8.Paint, ToolStrip7.Paint, ToolStrip6.Paint, ToolStrip10.Paint, ToolStrip9.Paint, ToolStrip20.Paint, ToolStrip1.Paint
        ' Set before the Try, so the text hint is applied even if building the brush fails.
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
        Try
            Dim forecolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientBegin
            Dim backcolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientEnd
            Dim brush As System.Drawing.Drawing2D.LinearGradientBrush
            Dim gradientRectangle As System.Drawing.RectangleF = New System.Drawing.RectangleF(0, 0, ToolStrip2.Width, ToolStrip2.Height)
            brush = New System.Drawing.Drawing2D.LinearGradientBrush(gradientRectangle, backcolor, forecolor, System.Drawing.Drawing2D.LinearGradientMode.Vertical)
            Dim g As Graphics = e.Graphics
            g.FillRectangle(brush, gradientRectangle)
            brush.Dispose()
            ToolStripManager.VisualStylesEnabled = True
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills the form with the horizontal gradient; Me.Width and Me.Height include the window
    ''' border, so the rectangle extends past the client area and is clipped by the paint surface.
    ''' </summary>
    Private Sub me_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Try
            Dim backcolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientEnd
            Dim forecolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientBegin
            Dim brush As System.Drawing.Drawing2D.LinearGradientBrush
            Dim gradientRectangle As System.Drawing.RectangleF = New System.Drawing.RectangleF(0, 0, Me.Width, Me.Height)
            brush = New System.Drawing.Drawing2D.LinearGradientBrush(gradientRectangle, forecolor, backcolor, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
            Dim g As Graphics = e.Graphics
            g.FillRectangle(brush, gradientRectangle)
            brush.Dispose()
            ToolStripManager.VisualStylesEnabled = True
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Panel1 is also handled by m1_Paint, which fills it with a rectangle sized from
    ''' TableLayoutPanel1; this handler instead uses Panel1's own size.
    ''' </summary>
    Private Sub p1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint
        Try
            Dim backcolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientEnd
            Dim forecolor As System.Drawing.Color = ProfessionalColors.MenuStripGradientBegin
            Dim brush As System.Drawing.Drawing2D.LinearGradientBrush
            Dim gradientRectangle As System.Drawing.RectangleF = New System.Drawing.RectangleF(0, 0, Panel1.Width, Panel1.Height)
            brush = New System.Drawing.Drawing2D.LinearGradientBrush(gradientRectangle, forecolor, backcolor, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
            Dim g As Graphics = e.Graphics
            g.FillRectangle(brush, gradientRectangle)
            brush.Dispose()
            ToolStripManager.VisualStylesEnabled = True
        Catch ex As Exception

        End Try

    End Sub

End Class
