Public Class StartTests
    <Fact>
    Public Sub StartCreatesForm2AndItsLoadRunsThrough()
        Dim f As Speed.Form2 = MainForm
        Run(Sub()
                Assert.True(f.Visible)
                Assert.Equal(Speed.My.MyProject.Forms.Form2, f)
                ' InitAv made Average.xml and its two rows; InitGPS filled the port settings;
                ' InitPowerCorr gave the consumption tables their two rows.
                Assert.True(IO.File.Exists(f.FullPath))
                Assert.Equal(2, f.dsAverage.Tables(0).Rows.Count)
                Assert.Equal("None", f.cbParity.Text)
                Assert.Equal("38400", f.cbBoudRate.Text)
                Assert.True(f.dsPowerCorr.Tables(0).Rows.Count >= 2)
            End Sub)
    End Sub
End Class
