' Drives Form1 through its controls on an X display, one test for each job of the trainer.
Public Class Form1Tests

    ''' <summary>
    ''' Shows a fresh form and pumps the message queue so it is painted before any test reads screen
    ''' pixels; passing True checks RadioButton2 to pick the coordinates-to-point mode.
    ''' </summary>
    Private Shared Function Start(Optional ByVal coordinatesToPoint As Boolean = False) As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        If coordinatesToPoint Then Ctl(f, "RadioButton2").Checked = True
        Return f
    End Function

    Private Shared Function Ctl(ByVal f As Form1, ByVal name As String) As Object
        ' Searches nested child controls too and takes the first match, so a misspelt name throws
        ' instead of returning Nothing.
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Field(ByVal f As Form1, ByVal name As String) As Integer
        ' Reads a private instance field by reflection so a test can learn the target point the
        ' form chose at random.
        Return GetType(Form1).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ' Answers with the given coordinates and presses Проверить.
    Private Shared Sub Answer(ByVal f As Form1, ByVal a As String, ByVal b As String)
        Ctl(f, "TextBox1").Text = a
        Ctl(f, "TextBox2").Text = b
        Ctl(f, "Button4").PerformClick()
    End Sub

    Private Shared Sub ClickBoard(ByVal f As Form1, ByVal px As Integer, ByVal py As Integer)
        ' OnMouseDown is protected, so it is invoked by reflection to feed Button2 a left click at
        ' client pixel (px, py) without moving the real mouse.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(Ctl(f, "Button2"), New Object() {New MouseEventArgs(MouseButtons.Left, 1, px, py, 0)})
    End Sub

    ' The colour the screen shows at a pixel of the board.
    Private Shared Function OnScreen(ByVal f As Form1, ByVal px As Integer, ByVal py As Integer) As Color
        ' Lets pending paint messages run first, so the copied pixel reflects the latest drawing.
        Application.DoEvents()
        ' Copies one screen pixel under the board point into a 1×1 bitmap and rebuilds the colour
        ' from its ARGB value.
        Using b As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(b)
            g.CopyFromScreen(Ctl(f, "Button2").PointToScreen(New Point(px, py)), Point.Empty, New Size(1, 1))
            Return Color.FromArgb(b.GetPixel(0, 0).ToArgb())
        End Using
    End Function

    Private Shared Function Dot(ByVal f As Form1, ByVal x As Integer, ByVal y As Integer) As Color
        ' Maps a board coordinate to a pixel, with the origin at (226, 226), 22 pixels per unit
        ' and y growing upward: (2, -1) gives (270, 248).
        Return OnScreen(f, 226 + x * 22, 226 - y * 22)
    End Function

    <Fact>
    Public Sub StartShowsTheGridAndOnlyStart()
        Using f = Start()
            Assert.True(Ctl(f, "Button1").Visible)
            Assert.Equal("Старт", Ctl(f, "Button1").Text)
            Assert.False(Ctl(f, "Button4").Visible)
            Assert.False(Ctl(f, "Button5").Visible)
            Assert.False(Ctl(f, "Button6").Visible)
            Assert.True(Ctl(f, "RadioButton1").Checked)
            ' One board pixel must already be DodgerBlue before Start is pressed.
            Assert.Equal(Color.DodgerBlue.ToArgb(), OnScreen(f, 28, 100).ToArgb())
        End Using
    End Sub

    <Fact>
    Public Sub PointToCoordinatesGradesAndMovesOn()
        Using f = Start()
            Ctl(f, "Button1").PerformClick()
            Assert.False(Ctl(f, "RadioButton2").Enabled)
            Dim x = Field(f, "x"), y = Field(f, "y")
            Assert.Equal(Color.Red.ToArgb(), Dot(f, x, y).ToArgb())
            ' The integer coordinates are converted to the strings Answer expects.
            Answer(f, x, y)
            Assert.Equal("Правильно!!!", Ctl(f, "Label6").Text)
            Assert.Equal("1", Ctl(f, "Label10").Text)

            Ctl(f, "Button5").PerformClick()
            Assert.Equal("", Ctl(f, "TextBox1").Text & Ctl(f, "TextBox2").Text)
            Dim nx = Field(f, "x"), ny = Field(f, "y")
            Assert.Equal(Color.Red.ToArgb(), Dot(f, nx, ny).ToArgb())
            ' The old dot is only checked for removal when the new target differs, since a repeat
            ' would leave the same cell red.
            If nx <> x Or ny <> y Then Assert.NotEqual(Color.Red.ToArgb(), Dot(f, x, y).ToArgb())
            ' Adding one to x makes the answer certainly wrong; Label7 then counts the miss while
            ' Label10 keeps the earlier correct answer.
            Answer(f, nx + 1, ny)
            Assert.Equal("Неверно", Ctl(f, "Label6").Text.Trim())
            Assert.Equal("1", Ctl(f, "Label7").Text)
            Assert.Equal("1", Ctl(f, "Label10").Text)
        End Using
    End Sub

    <Fact>
    Public Sub CoordinatesToPointGradesTheClick()
        Using f = Start(True)
            Ctl(f, "Button1").PerformClick()
            ' In this mode the form writes the target into the text boxes, and it must match the
            ' private x field.
            Dim x = Val(Ctl(f, "TextBox1").Text), y = Val(Ctl(f, "TextBox2").Text)
            Assert.Equal(Field(f, "x"), CInt(x))
            Assert.False(Ctl(f, "Button4").Enabled)
            ' A click at (10, 10) must leave the check button disabled.
            ClickBoard(f, 10, 10)
            Assert.False(Ctl(f, "Button4").Enabled)
            ClickBoard(f, 226 + x * 22, 226 - y * 22)
            Assert.True(Ctl(f, "Button4").Enabled)
            Ctl(f, "Button4").PerformClick()
            Assert.Equal("Правильно!!!", Ctl(f, "Label6").Text)
            Assert.Equal("1", Ctl(f, "Label10").Text)

            Ctl(f, "Button5").PerformClick()
            x = Val(Ctl(f, "TextBox1").Text)
            y = Val(Ctl(f, "TextBox2").Text)
            ' Clicks one column beside the target, to the right unless x is 8 or more, so the
            ' chosen cell is wrong.
            ClickBoard(f, 226 + (x + If(x < 8, 1, -1)) * 22, 226 - y * 22)
            Ctl(f, "Button4").PerformClick()
            Assert.Equal("Неверно", Ctl(f, "Label6").Text.Trim())
            Assert.Equal("1", Ctl(f, "Label7").Text)
        End Using
    End Sub

    <Fact>
    Public Sub IncompleteAnswerIsNotGradedAndFocusesTheBoxToFill()
        Using f = Start()
            Ctl(f, "Button1").PerformClick()
            ' An empty first box moves focus to TextBox1, and "-" in the second moves it to
            ' TextBox2; neither attempt is graded, so both counters stay at 0 and the check button
            ' stays visible.
            Answer(f, "", "3")
            Assert.Same(Ctl(f, "TextBox1"), f.ActiveControl)
            Answer(f, "4", "-")
            Assert.Same(Ctl(f, "TextBox2"), f.ActiveControl)
            Assert.Equal("", Ctl(f, "Label6").Text)
            Assert.Equal("0", Ctl(f, "Label7").Text)
            Assert.Equal("0", Ctl(f, "Label10").Text)
            Assert.True(Ctl(f, "Button4").Visible)
        End Using
    End Sub

End Class
