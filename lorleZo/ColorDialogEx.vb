Public Class ColorDialogEx
  ''' <summary>
  ''' Set before showing to choose the starting colour; left as Nothing the sliders start at 0.
  ''' </summary>
  Public SelColor As Color = Nothing

  Private bmp As Bitmap
  ''' <summary>
  ''' Guards against re-entry: writing a slider raises ValueChanged and writing a text box raises
  ''' TextChanged, so each handler sets this while it syncs the other controls.
  ''' </summary>
  Private ManualChange As Boolean = False

  Private Sub tb_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbRed.ValueChanged, _
                                                                                        tbGreen.ValueChanged, _
                                                                                        tbBlue.ValueChanged
    If Not ManualChange Then
      ManualChange = True
      txtRed.Text = tbRed.Value
      txtGreen.Text = tbGreen.Value
      txtBlue.Text = tbBlue.Value
      txtColor.BackColor = Color.FromArgb(tbRed.Value, tbGreen.Value, tbBlue.Value)
      SelColor = txtColor.BackColor
      ManualChange = False
    End If
  End Sub

  Private Sub pbAllColors_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbAllColors.MouseMove
    If pbAllColors.ClientRectangle.Contains(e.X, e.Y) Then
      ManualChange = True
      Dim pt As Point = New Point(e.X, e.Y)
      If e.X < 0 Then pt.X = 0
      If e.X > bmp.Width - 1 Then pt.X = My.Resources.Colors.Width - 1
      If e.Y < 0 Then pt.Y = 0
      If e.Y > bmp.Height - 1 Then pt.Y = My.Resources.Colors.Height - 1

      Dim c As Color = bmp.GetPixel(pt.X, pt.Y)
      tbRed.Value = c.R
      tbGreen.Value = c.G
      tbBlue.Value = c.B
      txtRed.Text = c.R
      txtGreen.Text = c.G
      txtBlue.Text = c.B
      txtColor.BackColor = Color.FromArgb(c.R, c.G, c.B)
      SelColor = txtColor.BackColor
      ManualChange = False
    End If
  End Sub

  Private Sub ColorDialogEx_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Keeps the handlers from firing while the initial values are written.
    ManualChange = True

    ' Carica le immagini
    pbAllColors.Image = My.Resources.Colors
    pbBack.Image = My.Resources.BackTab

    ' Crea la bitmap
    bmp = New Bitmap(pbAllColors.Width, pbAllColors.Height)
    Using gr As Graphics = Graphics.FromImage(bmp)
      gr.DrawImage(My.Resources.Colors, New Rectangle(0, 0, bmp.Width, bmp.Height), _
                           New Rectangle(0, 0, My.Resources.Colors.Width, My.Resources.Colors.Height), _
                           GraphicsUnit.Pixel)
    End Using

    ' Imposta i colori iniziali
    tbRed.Value = SelColor.R
    tbGreen.Value = SelColor.G
    tbBlue.Value = SelColor.B
    txtRed.Text = SelColor.R
    txtGreen.Text = SelColor.G
    txtBlue.Text = SelColor.B
    txtColor.BackColor = Color.FromArgb(SelColor.R, SelColor.G, SelColor.B)

    ManualChange = False
  End Sub

  Private Sub mniCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mniCancel.Click
    ' A colour from FromArgb has alpha 255, so no pick, not even black, equals this value.
    SelColor = Nothing
    Me.Close()
  End Sub

  ''' <summary>
  ''' SelColor already holds the last colour picked.
  ''' </summary>
  Private Sub mniOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mniOk.Click
    ' Torno al messaggio di chiamata 
    Me.Close()
  End Sub

  Private Sub txt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRed.TextChanged, _
                                                                                            txtGreen.TextChanged, _
                                                                                            txtBlue.TextChanged
    If Not ManualChange Then
      ManualChange = True

      ' Empty or non-numeric text becomes 0 and anything above 255 becomes 255, e.g. "300" shows
      ' as 255. All three boxes are checked because any of them may have changed.
      If txtRed.Text = String.Empty Then txtRed.Text = 0
      If Not IsNumeric(txtRed.Text) Then txtRed.Text = 0
      If CDbl(txtRed.Text) > 255 Then txtRed.Text = 255
      If txtGreen.Text = String.Empty Then txtGreen.Text = 0
      If Not IsNumeric(txtGreen.Text) Then txtGreen.Text = 0
      If CDbl(txtGreen.Text) > 255 Then txtGreen.Text = 255
      If txtBlue.Text = String.Empty Then txtBlue.Text = 0
      If Not IsNumeric(txtBlue.Text) Then txtBlue.Text = 0
      If CDbl(txtBlue.Text) > 255 Then txtBlue.Text = 255

      ' CInt rounds fractions, so "12.6" gives 13.
      tbRed.Value = CInt(txtRed.Text)
      tbGreen.Value = CInt(txtGreen.Text)
      tbBlue.Value = CInt(txtBlue.Text)
      txtColor.BackColor = Color.FromArgb(tbRed.Value, tbGreen.Value, tbBlue.Value)
      SelColor = txtColor.BackColor

      ManualChange = False
    End If
  End Sub
End Class
