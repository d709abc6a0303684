Imports System.IO
Imports System.IO.Ports
Imports System.Reflection

' Each test shows the RGB form, as the program does, with the stand-in device of stubs/ on COM13,
' and drives it through its controls.
Public Class RGBTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and disposes it afterwards, so every
    ''' test starts with a fresh form.
    ''' </summary>
    Private ReadOnly Form As New RGB()

    Public Sub New()
        ' The tests check the form as it stands after Show, for example the open port that
        ' StartOpensTheControllerPortAndShowsZero expects.
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    ' Moves a slider and raises its Scroll event, as a user's move does.
    Private Shared Sub Slide(bar As TrackBar, value As Integer)
        bar.Value = value
        ' Setting Value raises only ValueChanged. OnScroll is protected, so reflection calls it to
        ' run the Scroll handlers as a dragged slider would.
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    ' Runs the action and returns the code that the device received meanwhile.
    Private Shared Function Received(action As Action) As String
        ' The stub device appends to this file, so the length taken before the action marks where
        ' the new output starts. For example, 20 characters before and 30 after gives the 10 new
        ' ones.
        Dim before = File.ReadAllText("COM13.received").Length
        action()
        Dim deadline = DateTime.Now.AddSeconds(5)
        Dim text As String
        ' This polls every 50 ms until a full ten-character code has arrived or five seconds pass.
        ' On timeout it returns whatever has arrived, so the assertion fails instead of the test
        ' hanging.
        Do
            Threading.Thread.Sleep(50)
            text = File.ReadAllText("COM13.received").Substring(before)
        Loop Until text.Length >= 10 OrElse DateTime.Now > deadline
        Return text
    End Function

    ' Clicks "Color box" and answers its dialog, which starts at the given colour, with OK or Cancel.
    Private Sub AnswerColorBox(color As Color, answer As String)
        Form.ColorDialog1.Color = color
        ' The dialog blocks this thread in its modal loop. A Windows Forms timer still ticks
        ' inside that loop, which lets it find and click the dialog's button.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                For Each shown As Form In Application.OpenForms
                    ' The button is matched by its text, "OK" or "Cancel". The timer is stopped
                    ' before the click so it cannot fire again, and Return ends the tick after the
                    ' first match.
                    For Each button In shown.Controls.OfType(Of Button)().Where(Function(b) b.Text = answer)
                        timer.Stop()
                        button.PerformClick()
                        Return
                    Next
                Next
            End Sub
        timer.Start()
        ' PerformClick returns only after the dialog has been answered, so the timer can be
        ' disposed right after it.
        Form.Button2.PerformClick()
        timer.Dispose()
    End Sub

    Private Sub AssertShows(color As Color)
        ' Comparing ToArgb values compares only the channels. Color equality would also compare
        ' names, and a named colour such as Color.Black would then not equal the same channels
        ' built by FromArgb.
        Assert.Equal(color.ToArgb(), Form.Panel1.BackColor.ToArgb())
        Assert.Equal({CStr(color.R), CStr(color.G), CStr(color.B)}, {Form.TextBox_R.Text, Form.TextBox_G.Text, Form.TextBox_B.Text})
        Assert.Equal({CInt(color.R), CInt(color.G), CInt(color.B)}, {Form.TrackBar_R.Value, Form.TrackBar_G.Value, Form.TrackBar_B.Value})
    End Sub

    <Fact>
    Public Sub StartOpensTheControllerPortAndShowsZero()
        With Form.SerialPort1
            Assert.True(.IsOpen)
            Assert.Equal("COM13", .PortName)
            Assert.Equal({9600, 8}, {.BaudRate, .DataBits})
            Assert.Equal(Parity.None, .Parity)
            Assert.Equal(StopBits.One, .StopBits)
        End With
        Assert.Equal({"0", "0", "0"}, {Form.TextBox_R.Text, Form.TextBox_G.Text, Form.TextBox_B.Text})
        Assert.False(Form.TextBox_RGB.Visible)
    End Sub

    <Fact>
    Public Sub SlidersMixThePreview()
        Slide(Form.TrackBar_R, 200)
        Assert.Equal(Color.FromArgb(200, 0, 0).ToArgb(), Form.Panel1.BackColor.ToArgb())
        Slide(Form.TrackBar_G, 100)
        Assert.Equal(Color.FromArgb(200, 100, 0).ToArgb(), Form.Panel1.BackColor.ToArgb())
        Slide(Form.TrackBar_B, 50)
        AssertShows(Color.FromArgb(200, 100, 50))
    End Sub

    <Fact>
    Public Sub SendColorWritesTheTenDigitCode()
        Slide(Form.TrackBar_R, 255)
        Slide(Form.TrackBar_G, 128)
        ' The code is a leading 1 followed by R, G and B, each zero-padded to three digits: 255,
        ' 128 and 000.
        Assert.Equal("1255128000", Received(AddressOf Form.EnviarDatos.PerformClick))
        Assert.Equal("1255128000", Form.TextBox_RGB.Text)
    End Sub

    <Fact>
    Public Sub ColorBoxSetsTheColourOnOkOnly()
        Slide(Form.TrackBar_G, 40)
        AnswerColorBox(Color.FromArgb(10, 20, 30), "Cancel")
        ' Cancel leaves the colour set earlier, (0, 40, 0).
        AssertShows(Color.FromArgb(0, 40, 0))
        AnswerColorBox(Color.FromArgb(10, 20, 30), "OK")
        AssertShows(Color.FromArgb(10, 20, 30))
    End Sub

    <Fact>
    Public Sub TypedChannelOutside0To255GoesBackToItsSlider()
        Slide(Form.TrackBar_R, 255)
        Slide(Form.TrackBar_G, 128)
        ' Each Select moves focus, so the form handles each typed value when focus leaves its box.
        ' Both "abc" and "300" fall back to their slider values, 255 and 128.
        Form.TextBox_R.Select()
        Form.TextBox_R.Text = "abc"
        Form.TrackBar_B.Select()
        Slide(Form.TrackBar_B, 9)
        Form.TextBox_G.Select()
        Form.TextBox_G.Text = "300"
        Form.EnviarDatos.Select()
        Assert.Equal("1255128009", Received(AddressOf Form.EnviarDatos.PerformClick))
        AssertShows(Color.FromArgb(255, 128, 9))
    End Sub

    <Fact>
    Public Sub ResetColorTurnsBlackAndWritesZero()
        Slide(Form.TrackBar_R, 255)
        Slide(Form.TrackBar_B, 9)
        ' Reset sends the leading 1 followed by nine zeros, one 000 for each channel, even though
        ' R and B were set.
        Assert.Equal("1000000000", Received(AddressOf Form.Delet.PerformClick))
        AssertShows(Color.Black)
    End Sub

End Class
