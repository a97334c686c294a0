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

End Class
