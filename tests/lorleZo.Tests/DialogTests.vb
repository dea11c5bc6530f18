Imports System.IO
Imports System.Reflection

Public Class DialogTests

    ''' <summary>
    ''' Raises a framework event as the user's mouse or keyboard would.
    ''' </summary>
    Private Sub Raise(ByVal Ctl As Control, ByVal Method As String, ByVal e As EventArgs)
        Ctl.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Ctl, {e})
    End Sub

    <Fact>
    Public Sub ColorDialogBoxesSliderAndPalette()
        Using Dlg As New ColorDialogEx
            Dlg.Show()
            Dlg.txtRed.Text = "300"
            Dlg.txtGreen.Text = "abc"
            Dlg.txtBlue.Text = "12"
            Assert.Equal({"255", "0", "12"}, {Dlg.txtRed.Text, Dlg.txtGreen.Text, Dlg.txtBlue.Text})
            Assert.Equal(255, Dlg.tbRed.Value)
            Assert.Equal(Color.FromArgb(255, 0, 12).ToArgb, Dlg.SelColor.ToArgb)

            ' The palette gives the colour under the mouse, another one at another point.
            Raise(Dlg.pbAllColors, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 5, 5, 0))
            Dim First As Color = Dlg.SelColor
            Raise(Dlg.pbAllColors, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 120, 100, 0))
            Assert.NotEqual(First.ToArgb, Dlg.SelColor.ToArgb)
            Assert.Equal(CStr(Dlg.SelColor.B), Dlg.txtBlue.Text)

            Dlg.mniCancel.PerformClick()
            Assert.True(Dlg.SelColor.IsEmpty)
        End Using
    End Sub

    <Fact>
    Public Sub FileDialogBrowsesAndReturnsAFile()
        Dim Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(Dir, "sub"))
        File.WriteAllText(Path.Combine(Dir, "b.txt"), "")
        File.WriteAllText(Path.Combine(Dir, "a.txt"), "")
        ' No Filter set: every file is listed.
        Using Dlg As New OpenFileDialogEx With {.currentPath = Dir}
            Dlg.Show()
            Dim List As ListView = Dlg.Controls.OfType(Of ListView).Single()
            Dim Names = Function() List.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
            Dim Activate = Sub(Name As String)
                               List.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = Name).Selected = True
                               Raise(List, "OnItemActivate", EventArgs.Empty)
                           End Sub
            Assert.Equal({"..", "sub", "a.txt", "b.txt"}, Names())
            Activate("sub")
            Assert.Equal({".."}, Names())
            Activate("..")
            Assert.Equal({"..", "sub", "a.txt", "b.txt"}, Names())
            ' A folder that can no longer be listed shows only "..", which leads back.
            Directory.Delete(Path.Combine(Dir, "sub"))
            Activate("sub")
            Assert.Equal({".."}, Names())
            Activate("..")
            Activate("a.txt")
            Assert.Equal(Path.Combine(Dir, "a.txt"), Dlg.FileName)
            Assert.False(Dlg.Visible)
        End Using
        Using Dlg As New OpenFileDialogEx With {.Filter = "*.*", .FileName = "x.png"}
            Dlg.Show()
            Assert.Contains("etc", Dlg.Controls.OfType(Of ListView).Single().Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            Dlg.mniCancel.PerformClick()
            Assert.Equal("", Dlg.FileName)
        End Using
    End Sub

End Class
