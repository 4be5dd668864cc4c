Namespace MimeTo
Public Class MainFormTests

    ' Types Values into the grid of MainForm, opened as the program opens it, and reads back
    ' the Meanings for SFP and QSFP.
    <Fact>
    Public Sub DecodesTypedValues()
        Using Form As New MainForm
            Form.Show()
            Dim Grid As DataGridView = Form.DetailGrid
            Assert.Equal(128, Grid.Rows.Count)
            Assert.Equal("SFP", Form.ModuleTypeComboBox.Text)
            Assert.Equal("Identifier", Grid.Rows(0).Cells(2).Value)
            Assert.Equal("Unknown or Unspecified", Grid.Rows(0).Cells(3).Value)

            ' Writing the Value cell raises CellValueChanged, which decodes the row before the
            ' next line runs; column 1 is Value, 2 is Field, 3 is Meaning.
            Grid.Rows(2).Cells(1).Value = "07"
            Assert.Equal("LC", Grid.Rows(2).Cells(3).Value)
            Grid.Rows(3).Cells(1).Value = "30"
            Assert.Equal("10G BASE-SR; 10G BASE-LR", Grid.Rows(3).Cells(3).Value)
            ' 05 hex at offset 64 matches three SFP DefineOptions rows, and Violet comes from the
            ' first of them.
            Grid.Rows(64).Cells(1).Value = "05"
            Assert.Equal(3, CStr(Grid.Rows(64).Cells(3).Value).Split(";"c).Length)
            Assert.Equal(Color.Violet, Grid.Rows(64).Cells(3).Style.BackColor)

            ' Changing the family decodes all rows again with their typed values kept; in family
            ' 3, offset 64's 05 matches nothing.
            Form.ModuleTypeComboBox.SelectedIndex = 3
            Assert.Equal("10G BASE-LRM; 10G BASE-ER", Grid.Rows(3).Cells(3).Value)
            Assert.Equal("", Grid.Rows(64).Cells(3).Value)
            Assert.Equal(Color.Empty, Grid.Rows(64).Cells(3).Style.BackColor)
            Grid.Rows(19).Cells(1).Value = "42"
            ' Whole-byte or bit entries come first, then DefineOptions texts in row order;
            ' LimeGreen is the first matching row's colour.
            Assert.Equal("Передатчик ненастраиваемый; Тип детектора. APD-детектор; Охлаждение. Неохлаждаемый передатчик.; Без контроля длины волны; 1310nm DFB", Grid.Rows(19).Cells(3).Value)
            Assert.Equal(Color.LimeGreen, Grid.Rows(19).Cells(3).Style.BackColor)
            Grid.Rows(19).Cells(1).Value = "ZZ"
            Assert.Equal("", Grid.Rows(19).Cells(3).Value)
            Assert.Equal(Color.Empty, Grid.Rows(19).Cells(3).Style.BackColor)
        End Using
    End Sub

    <Fact>
    Public Sub HelpAboutShowsTheDialog()
        Using Form As New MainForm
            Form.Show()
            Dim Shown As AboutForm = Nothing
            ' PerformClick blocks in ShowDialog; this timer ticks inside the modal loop, finds the
            ' AboutForm and closes it, so the click returns with Shown set.
            Dim Timer As New Timer With {.Interval = 50}
            AddHandler Timer.Tick, Sub()
                                       Shown = Application.OpenForms.OfType(Of AboutForm)().FirstOrDefault()
                                       If Shown IsNot Nothing Then
                                           Timer.Stop()
                                           Shown.Close()
                                       End If
                                   End Sub
            Timer.Start()
            Form.AboutToolStripMenuItem.PerformClick()
            ' A form shown with ShowDialog is not disposed on Close, so its controls can still be
            ' read.
            Assert.StartsWith("This software is provided ""as is""", Shown.DisclaimerBox.Text)
            Assert.Equal(New Size(145, 122), Shown.PictureBox1.Image.Size)
            Assert.Equal("Software version:1.0.0", Shown.Label2.Text)
        End Using
    End Sub
End Class
End Namespace
