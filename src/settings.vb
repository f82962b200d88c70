' Dialog that loads age, weight, height and gender from the registry through GetSetting, limits
' the three text boxes to digits, dots and backspace, and saves the values back when OK is
' clicked. Load and the OK handler use the same section and key names, so a key renamed in one
' place must be renamed in the other.
Imports System.Security.Principal

Public Class settings

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim principal As New WindowsPrincipal(WindowsIdentity.GetCurrent())
        ' Administrators get a replacement prompt text; other users only have the label made
        ' visible.
        If principal.IsInRole(WindowsBuiltInRole.Administrator) Then
            Label1.Text = "Please enter the following details to get more accurate measurements!"
        Else
            Label1.Visible = True
        End If
        ' An empty string is the default, so a first run shows blank boxes.
        TextBox1.Text = GetSetting("RenteLor Software", "config", "age", "")
        TextBox2.Text = GetSetting("RenteLor Software", "config", "weigth", "")
        TextBox3.Text = GetSetting("RenteLor Software", "config", "height", "")
        Dim gender As Boolean
        ' A missing or unparsable value leaves gender False, selecting RadioButton2; the OK
        ' handler stores the Boolean as True or False text, which TryParse reads back.
        Boolean.TryParse(GetSetting("RenteLor Software", "config", "gender", ""), gender)
        If gender Then
            RadioButton1.Checked = True
        Else
            RadioButton2.Checked = True
        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Allows codes 48 to 57 (digits 0 to 9), 46 (dot) and 8 (backspace); any other key is
        ' replaced with Chr(0), which cancels it, and a beep sounds.
        If ((e.KeyChar > Chr(47)) And (e.KeyChar < Chr(58))) Or e.KeyChar = Chr(46) Or e.KeyChar = Chr(8) Then
        Else
            e.KeyChar = Chr(0)
            Beep()
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Same filter as TextBox1, but rejected keys are dropped silently.
        If ((e.KeyChar > Chr(47)) And (e.KeyChar < Chr(58))) Or e.KeyChar = Chr(46) Or e.KeyChar = Chr(8) Or e.KeyChar = "." Then
        Else
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If ((e.KeyChar > Chr(47)) And (e.KeyChar < Chr(58))) Or e.KeyChar = Chr(46) Or e.KeyChar = Chr(8) Or e.KeyChar = "." Then
        Else
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub OK_Button_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        SaveSetting("RenteLor Software", "config", "age", TextBox1.Text)
        SaveSetting("RenteLor Software", "config", "weigth", TextBox2.Text)
        SaveSetting("RenteLor Software", "config", "height", TextBox3.Text)
        SaveSetting("RenteLor Software", "config", "gender", RadioButton1.Checked)
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim centimetres As Double
        ' Unparsable text leaves the value 0, so the box then shows 0; for example 100 becomes
        ' 39.3.
        Double.TryParse(TextBox3.Text, centimetres)
        TextBox3.Text = centimetres * 0.393
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim kilograms As Double
        ' Same pattern as Button3: 10 becomes 22.05 and unparsable text becomes 0.
        Double.TryParse(TextBox2.Text, kilograms)
        TextBox2.Text = kilograms * 2.205
    End Sub
End Class
