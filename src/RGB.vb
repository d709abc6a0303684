' Lets the user pick a colour with three 0–255 sliders, typed channel values or a colour dialog,
' previews it on Panel1, and sends it over a serial port as one decimal number. The channel text
' boxes hold the current values: slider handlers write into them and rebuild the preview from all
' three, and sending reads them. The port is opened on load, before any send.
Imports System.IO.Ports
Public Class RGB

    Private Sub RGB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With SerialPort1
            .BaudRate = 9600
            .DataBits = 8
            .Parity = Parity.None
            .StopBits = StopBits.One

            ' The port name is fixed, and Open throws if that port cannot be opened, which stops
            ' the rest of the load.
            .PortName = "COM13"
            .Open()
        End With




        ''Nastavení hodnot
        TextBox_R.Text = 0
        TextBox_G.Text = 0
        TextBox_B.Text = 0
        TextBox_RGB.Text = 0
        ' This hidden box only holds the encoded number last built for sending.
        TextBox_RGB.Hide()


    End Sub

    Private Sub TrackBar_R_Scroll(sender As Object, e As EventArgs) Handles TrackBar_R.Scroll
        TextBox_R.Text = TrackBar_R.Value
        ' The colour is rebuilt from all three boxes, so the other channels keep their current
        ' values.
        Panel1.BackColor = Color.FromArgb(TextBox_R.Text, TextBox_G.Text, TextBox_B.Text)
    End Sub

    Private Sub TrackBar_G_Scroll(sender As Object, e As EventArgs) Handles TrackBar_G.Scroll
        TextBox_G.Text = TrackBar_G.Value
        Panel1.BackColor = Color.FromArgb(TextBox_R.Text, TextBox_G.Text, TextBox_B.Text)
    End Sub

    Private Sub TrackBar_B_Scroll(sender As Object, e As EventArgs) Handles TrackBar_B.Scroll
        TextBox_B.Text = TrackBar_B.Value
        Panel1.BackColor = Color.FromArgb(TextBox_R.Text, TextBox_G.Text, TextBox_B.Text)
    End Sub

    Private Sub EnviarDatos_Click(sender As Object, e As EventArgs) Handles EnviarDatos.Click
        ' A leading 1 and three digits per channel give a fixed ten-digit number: R=255, G=16, B=0
        ' gives 1000000000 + 255000000 + 16000 + 0 = 1255016000, written as text.
        TextBox_RGB.Text = 1000000000 + TextBox_R.Text * 1000000 + TextBox_G.Text * 1000 + TextBox_B.Text
        SerialPort1.Write(TextBox_RGB.Text)
    End Sub

    Private Sub TextBox_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox_R.Validating, TextBox_G.Validating, TextBox_B.Validating
        ' Sliding and sending read the channel boxes, so a typed value must be a whole number from
        ' 0 to 255; anything else goes back to the value of the box's slider.
        Dim Value As Integer
        If Not Integer.TryParse(sender.Text, Value) OrElse Value < 0 OrElse Value > 255 Then
            sender.Text = If(sender Is TextBox_R, TrackBar_R, If(sender Is TextBox_G, TrackBar_G, TrackBar_B)).Value
        End If
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ''Color box
        If (ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Panel1.BackColor = ColorDialog1.Color

            With Panel1.BackColor
                TextBox_B.Text = .B
                TextBox_G.Text = .G
                TextBox_R.Text = .R
                ' Sliders are set to match so the next slide starts from the dialog's colour.
                TrackBar_R.Value = TextBox_R.Text
                TrackBar_G.Value = TextBox_G.Text
                TrackBar_B.Value = TextBox_B.Text
            End With
        End If


    End Sub

    Private Sub Delet_Click(sender As Object, e As EventArgs) Handles Delet.Click
        Panel1.BackColor = Color.Black
        TextBox_B.Text = 0
        TextBox_G.Text = 0
        TextBox_R.Text = 0
        TrackBar_R.Value = 0
        TrackBar_G.Value = 0
        TrackBar_B.Value = 0

        ' This is the same encoding with all three channels at zero, matching the black preview.
        SerialPort1.Write(1000000000)
    End Sub

   
End Class
