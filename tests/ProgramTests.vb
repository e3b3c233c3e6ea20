Imports CyneRa.DisplayUnit
Imports TestDisplayUnit
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ProgramTests
    <Fact>
    Public Sub P1_StartShowsTheGaugeAsDesigned()
        Using form As New Form2
            form.Show()
            Application.DoEvents()
            Dim gauge = CType(form.Controls("Unit1"), Unit)
            Assert.Equal(0.0, gauge.Minimum)
            Assert.Equal(219.0, gauge.Maximum)
            Assert.Equal(MotionType.Increasing, gauge.AccelerationMethod)
            Assert.Equal(AlertLightStyle.AlertLightOn, gauge.AlertLight)
            Assert.Equal(GaugeFaceType.Black, gauge.FaceType)
            Assert.Same(gauge, CType(form.Controls("PropertyGrid1"), PropertyGrid).SelectedObject)
            Assert.Equal(CDec(gauge.Value), CType(form.Controls("NumericUpDown1"), NumericUpDown).Value)
            Using bmp As New Bitmap(80, 80)
                gauge.DrawToBitmap(bmp, New Rectangle(0, 0, 80, 80))
                Assert.Equal(Color.Red.ToArgb, bmp.GetPixel(10, 70).ToArgb)
            End Using
        End Using
    End Sub
End Class
