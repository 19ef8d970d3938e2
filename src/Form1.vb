''' <summary>
''' Draws a coordinate plane from -9 to 9 into an off-screen bitmap shown on Button2, and runs a
''' quiz over random integer points. In mode 0 (RadioButton1) a red dot marks a point and the user
''' types its coordinates. In mode 1 (RadioButton2) the coordinates are shown in the text boxes and
''' the user clicks the point. Gener picks x and y, and stiranie erases the dot at the current x and
''' y, so stiranie must run before x and y change. Button1 starts the quiz and locks the mode,
''' Button4 scores an answer, Button5 moves to the next question and Button6 ends the program.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' m holds the whole picture. g draws into it, and Button2 only copies m when it paints, so new
    ''' drawing shows once Button2 repaints; Button5 invalidates it after drawing the next question.
    ''' </summary>
    Dim m As Bitmap
    Dim g As Graphics
    Dim pn As Pen
    Dim br As Brush
    ''' <summary>
    ''' x and y are the grid coordinates of the marked point, -8 to 8 on each axis, and every dot
    ''' and erase uses them. p and n count right and wrong answers, and z is the mode, 0 or 1.
    ''' </summary>
    Dim x, y, p, n, z, znx, zny As Integer
    Dim r As Double

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The drawing below uses fixed pixel positions up to 449. A grid point (x, y) sits at
        ' column 28 + (9 + x) * 22 and row 28 + (9 - y) * 22, so the origin is at 226, 226.
        m = New Bitmap(Button2.ClientRectangle.Width, Button2.ClientRectangle.Height, Imaging.PixelFormat.Format32bppRgb)
        z = 0
        g = Graphics.FromImage(m)
        g.Clear(Color.White)
        g.DrawRectangle(Pens.LightSteelBlue, 0, 0, 449, 449)
        pn = New Pen(Color.DodgerBlue, 1)
        pn.DashStyle = Drawing2D.DashStyle.Solid
        ' Nineteen lines each way at 6 + j * 22 run from 28 to 424, and j = 10 gives 226, the axis
        ' position.
        For j = 1 To 19
            g.DrawLine(pn, 6 + j * 22, 28, 6 + j * 22, 424)
        Next
        For j = 1 To 19
            g.DrawLine(pn, 28, 6 + j * 22, 424, 6 + j * 22)
        Next
        pn = Pens.Black
        ' Short black ticks cross each axis at every grid line.
        For j = 1 To 19
            g.DrawLine(pn, 6 + j * 22, 223, 6 + j * 22, 229)
        Next
        For j = 1 To 19
            g.DrawLine(pn, 223, 6 + j * 22, 229, 6 + j * 22)
        Next
        g.DrawLine(pn, 226, 5, 226, 445)
        ' Several lines from the tip spread downward to form a filled-looking arrowhead, and the
        ' same is done at the right end of the x axis.
        g.DrawLine(pn, 226, 5, 226 + 1, 5 + 13)
        g.DrawLine(pn, 226, 5, 226 - 1, 5 + 13)
        g.DrawLine(pn, 226, 5, 226 + 2, 5 + 13)
        g.DrawLine(pn, 226, 5, 226 - 2, 5 + 13)
        g.DrawLine(pn, 226, 5, 226 + 3, 5 + 13)
        g.DrawLine(pn, 226, 5, 226 - 3, 5 + 13)
        g.DrawLine(pn, 5, 226, 445, 226)
        g.DrawLine(pn, 430, 225, 430 + 16, 225 + 1)
        g.DrawLine(pn, 430, 227, 430 + 16, 227 - 1)
        g.DrawLine(pn, 430, 224, 430 + 16, 224 + 2)
        g.DrawLine(pn, 430, 228, 430 + 16, 228 - 2)
        g.DrawLine(pn, 430, 223, 430 + 16, 223 + 3)
        g.DrawLine(pn, 430, 229, 430 + 16, 229 - 3)
        ' Zero is skipped here because the y-axis loop below draws it. Label j = 1 starts at 6 +
        ' 11 * 22 = 248, on the grid line for x = 1.
        For j = -9 To 9
            If j <> 0 Then g.DrawString(j, Button2.Font, Brushes.Black, 6 + (j + 9 + 1) * 22, 224 + 5)
        Next
        For j = -9 To 9
            ' Writing 0 - j puts 9 on the top row and -9 at the bottom, because screen rows grow
            ' downward.
            g.DrawString(0 - j, Button2.Font, Brushes.Black, 227, 8 + (j + 9 + 1) * 22)
        Next
        Button1.Visible = True
        Button2.Visible = True
        Button6.Visible = False
        Button4.Visible = False
        Button5.Visible = False
        Randomize()
        RadioButton1.Checked = True
        RadioButton2.Checked = False
    End Sub

    Private Sub Button2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        ' Only click mode with an answer pending reacts. The 34 to 407 window keeps the rounded
        ' result within -8 to 8.
        If z = 1 And Button4.Visible = True And e.X > 34 And e.X < 407 And e.Y > 34 And e.Y < 407 Then
            ' Erases the dot from the previous click, while x and y still hold its position.
            stiranie()
            If e.X < 0 Then znx = -1 Else znx = 1
            If e.Y < 0 Then zny = 1 Else zny = -1
            ' Because e.X and e.Y exceed 34, znx is always 1 and zny is always -1, which flips
            ' screen rows upward. For e.X = 250, (227 / 22) - 9 = 1.32 rounds to 1. For e.Y = 110,
            ' 87 / 22 - 9 = -5.05 rounds to -5, giving y = 5. CInt rounds halves to even.
            x = CInt(((e.X - 23) / 22) - 9) * znx
            y = CInt(((e.Y - 23) / 22) - 9) * zny
            g.FillEllipse(Brushes.Red, 23 + (9 + x) * 22, 23 + (9 - y) * 22, 10, 10)
            ' x and y now hold the clicked point while the text boxes keep the asked coordinates,
            ' and Button4 compares the two.
            Button4.Enabled = True
            Button4.Focus()
        End If
    End Sub

    Private Sub Button2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseMove
        ' Each mouse move draws one Rnd value, shifting the sequence that Gener reads next.
        r = Rnd()
    End Sub

    Private Sub Button2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Button2.Paint
        e.Graphics.DrawImage(m, 0, 0, m.Width, m.Height)
    End Sub
    Private Sub Gener()
        Dim r As Single
        ' r runs from 1 to 99. The origin gets 5 values, each half-axis 8 or 9, and each quadrant
        ' 15, except x < 0, y < 0, which gets 14 because 100 never occurs. For r = 60, x is 1 to 8
        ' and y is -8 to -1.
        r = Fix(99 * Rnd()) + 1
        If r >= 1 And r <= 5 Then
            x = 0
            y = 0
        ElseIf r >= 6 And r <= 13 Then
            x = 0
            ' Fix(8 * Rnd()) + 1 gives 1 to 8, so no point lands on the outer ±9 lines.
            y = Fix(8 * Rnd()) + 1
        ElseIf r >= 14 And r <= 22 Then
            x = 0
            y = -(Fix(8 * Rnd()) + 1)
        ElseIf r >= 23 And r <= 31 Then
            x = Fix(8 * Rnd()) + 1
            y = 0
        ElseIf r >= 32 And r <= 40 Then
            x = -(Fix(8 * Rnd()) + 1)
            y = 0
        ElseIf r >= 41 And r <= 55 Then
            x = Fix(8 * Rnd()) + 1
            y = Fix(8 * Rnd()) + 1
        ElseIf r >= 56 And r <= 70 Then
            x = Fix(8 * Rnd()) + 1
            y = -(Fix(8 * Rnd()) + 1)
        ElseIf r >= 71 And r <= 85 Then
            x = -(Fix(8 * Rnd()) + 1)
            y = Fix(8 * Rnd()) + 1
        ElseIf r >= 86 And r <= 100 Then
            x = -(Fix(8 * Rnd()) + 1)
            y = -(Fix(8 * Rnd()) + 1)
        End If
    End Sub
    
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The first call has x = y = 0, so it only redraws the axes at the origin.
        stiranie()
        Gener()
        Button1.Visible = False
        Button6.Visible = True
        Button4.Visible = True
        If z = 0 Then
            Button2.Focus()
            ' Disabling the other radio button locks the mode chosen before the first question.
            RadioButton2.Enabled = False
            g.FillEllipse(Brushes.Red, 23 + (9 + x) * 22, 23 + (9 - y) * 22, 10, 10)
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox1.Focus()
        Else
            RadioButton1.Enabled = False
            TextBox1.Text = Str(x)
            TextBox2.Text = Str(y)
            ' Button4 stays disabled until a click on Button2 marks a point.
            Button4.Enabled = False
            Button2.Focus()
        End If
        Label6.Text = ""
        p = 0
        n = 0
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        g.Dispose()
        End
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        z = 0
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        z = 1
    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        r = Rnd()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Each early exit sends focus to a box that is empty or holds only a minus sign, without
        ' scoring. Only two boxes with other text reach the judgement at the end.
        If TextBox1.Text = "" And TextBox2.Text = "" Then
            TextBox1.Enabled = True
            TextBox1.Focus()
            TextBox2.Enabled = True
            Exit Sub
        End If
        If TextBox1.Text = "-" And TextBox2.Text = "-" Then
            TextBox1.Enabled = True
            TextBox1.Focus()
            TextBox2.Enabled = True
            Exit Sub
        End If

        If TextBox1.Text = "-" And TextBox2.Text = "" Then
            TextBox1.Enabled = True
            TextBox1.Focus()
            TextBox2.Enabled = True
            Exit Sub
        End If
        If TextBox1.Text = "" And TextBox2.Text = "-" Then
            TextBox1.Enabled = True
            TextBox1.Focus()
            TextBox2.Enabled = True
            Exit Sub
        End If
        If TextBox1.Text = "" And TextBox2.Text <> "" Then
            TextBox1.Enabled = True
            TextBox1.Focus()
            TextBox2.Enabled = True
            Exit Sub
        End If
        If TextBox1.Text <> "" And TextBox2.Text = "" Then
            TextBox2.Enabled = True
            TextBox2.Focus()
            TextBox1.Enabled = True
            Exit Sub
        End If
        If TextBox1.Text = "-" And TextBox2.Text <> "" Then
            TextBox1.Enabled = True
            TextBox1.Focus()
            TextBox2.Enabled = True
            Exit Sub
        End If
        If TextBox1.Text <> "" And TextBox2.Text = "-" Then
            TextBox2.Enabled = True
            TextBox2.Focus()
            TextBox1.Enabled = True
            Exit Sub
        End If
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            ' Val reads the leading number, so "3a" counts as 3 and text without a leading number
            ' counts as 0.
            If Val(TextBox1.Text) = x And Val(TextBox2.Text) = y Then
                Label6.ForeColor = Color.LimeGreen
                Label6.Text = "Правильно!!!"
                p = p + 1
                Label10.Text = p
            Else
                Label6.ForeColor = Color.Red
                Label6.Text = "   Неверно  "
                n = n + 1
                Label7.Text = n
            End If
            ' Swapping Button4 for Button5 lets each question be scored only once.
            Button4.Visible = False
            Button5.Visible = True
            Button5.Focus()
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        TextBox1.Enabled = True
        TextBox2.Enabled = True
        Label6.Text = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        ' In click mode x and y hold the clicked point, so this removes that dot.
        stiranie()
        Gener()
        Button5.Visible = False
        Button4.Visible = True
        If z = 0 Then
            g.FillEllipse(Brushes.Red, 23 + (9 + x) * 22, 23 + (9 - y) * 22, 10, 10)
            TextBox1.Focus()
        Else
            TextBox1.Text = Str(x)
            TextBox2.Text = Str(y)
            Button4.Enabled = False
        End If
        ' Button2 paints only from the bitmap, so the new dot appears only after this repaint.
        Button2.Invalidate()
    End Sub

    Private Sub stiranie()
        ' The 10-pixel white disk also wipes the grid lines under the point. The branches below
        ' redraw 20-pixel pieces of them, black on an axis and blue elsewhere.
        g.FillEllipse(Brushes.White, 23 + (9 + x) * 22, 23 + (9 - y) * 22, 10, 10)
        If x = 0 And y = 0 Then
            pn = Pens.Black
            ' At the origin both axis pieces are redrawn in black.
            g.DrawLine(pn, 18 + (9 + x) * 22, 226, 38 + (9 + x) * 22, 226)
            g.DrawLine(pn, 226, 18 + (9 - y) * 22, 226, 38 + (9 - y) * 22)
        End If
        If x = 0 And y <> 0 Then
            pn = Pens.DodgerBlue
            g.DrawLine(pn, 18 + (9 + x) * 22, 28 + (9 - y) * 22, 38 + (9 + x) * 22, 28 + (9 - y) * 22)
            pn = Pens.Black
            g.DrawLine(pn, 28 + (9 + x) * 22, 18 + (9 - y) * 22, 28 + (9 + x) * 22, 38 + (9 - y) * 22)
            ' Restores the 6-pixel tick that crosses the y axis at this point.
            g.DrawLine(pn, 25 + (9 + x) * 22, 28 + (9 - y) * 22, 31 + (9 + x) * 22, 28 + (9 - y) * 22)
        End If
        If x <> 0 And y = 0 Then
            pn = Pens.DodgerBlue
            g.DrawLine(pn, 28 + (9 + x) * 22, 18 + (9 - y) * 22, 28 + (9 + x) * 22, 38 + (9 - y) * 22)
            pn = Pens.Black
            g.DrawLine(pn, 18 + (9 + x) * 22, 28 + (9 - y) * 22, 38 + (9 + x) * 22, 28 + (9 - y) * 22)
            ' Restores the tick that crosses the x axis at this point.
            g.DrawLine(pn, 28 + (9 + x) * 22, 25 + (9 - y) * 22, 28 + (9 + x) * 22, 31 + (9 - y) * 22)
        End If
        If x <> 0 And y <> 0 Then
            pn = Pens.DodgerBlue
            g.DrawLine(pn, 28 + (9 + x) * 22, 18 + (9 - y) * 22, 28 + (9 + x) * 22, 38 + (9 - y) * 22)
            g.DrawLine(pn, 18 + (9 + x) * 22, 28 + (9 - y) * 22, 38 + (9 + x) * 22, 28 + (9 - y) * 22)
        End If
    End Sub

End Class
