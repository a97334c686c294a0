Public Class FormTests
    <Fact>
    Sub StartListsPortsAndShowsClock()
        Dim form As New frmastro()
        Try
            Assert.Equal("Infos", CloseBox(AddressOf form.Show))
            Dim names = SerialPort.GetPortNames()
            Assert.Equal(names, form.cmbport.Items.Cast(Of String)())
            Assert.Equal(names.OrderBy(Function(n) n, StringComparer.Ordinal).First(), form.cmbport.Text)
            WaitFor(Function() form.Text.StartsWith("EOS-Astro : "))
            Dim shown = Split(form.Text.Substring(12), "  --  ")
            Assert.InRange(DateTime.Parse(shown(0) & " " & shown(1)), Now.AddSeconds(-3), Now)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub ManualExposureOpensAndCloses()
        Dim form = Start()
        Try
            form.cmdouverture.PerformClick()
            Assert.True(form.SerialPort1.IsOpen And form.SerialPort1.RtsEnable)
            Assert.False(form.cmdouverture.Enabled)
            Assert.True(form.cmdfermeture.Enabled)
            Dim counts As New List(Of String) From {form.lbldecompte.Text}
            WaitFor(Function()
                        If counts.Last() <> form.lbldecompte.Text Then counts.Add(form.lbldecompte.Text)
                        Return counts.Count = 3
                    End Function)
            Assert.Equal({"0", "1", "2"}, counts)
            form.cmdfermeture.PerformClick()
            Assert.False(form.SerialPort1.RtsEnable Or form.SerialPort1.IsOpen)
            Assert.True(form.cmdouverture.Enabled)
            Dim stopped = Now.AddSeconds(1.5)
            WaitFor(Function() Now > stopped)
            Assert.Equal("2", form.lbldecompte.Text)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub NoPortShowsErrorAndLeavesPortClosed()
        Dim form = Start()
        Try
            form.cmbport.Items.Clear()
            Assert.Equal("Erreur COM", CloseBox(AddressOf form.cmdouverture.PerformClick))
            Assert.Equal("Erreur COM", CloseBox(AddressOf form.cmdGO.PerformClick))
            Assert.False(form.SerialPort1.IsOpen)
        Finally
            form.Dispose()
        End Try
    End Sub
End Class
