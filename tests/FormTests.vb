''' <summary>
''' Tests drive the astro exposure form from code, clicking its buttons with PerformClick and
''' checking its serial port, labels, check boxes and timers. Most tests get a shown form from Start
''' and dispose of it in Finally. Those that must see timer ticks use WaitFor, which pumps messages
''' until a condition holds. Message boxes are answered by CloseBox, which returns the box's title.
''' The last test instead runs the program as its own process and clicks it through xdotool.
''' </summary>
Public Class FormTests
    <Fact>
    Sub StartListsPortsAndShowsClock()
        Dim form As New frmastro()
        Try
            ' Showing the form opens an Infos box, and CloseBox closes it so that Show can return.
            Assert.Equal("Infos", CloseBox(AddressOf form.Show))
            Dim names = SerialPort.GetPortNames()
            Assert.Equal(names, form.cmbport.Items.Cast(Of String)())
            ' The selected port is the ordinal-first name, so "COM1" comes before "COM3" and
            ' "/dev/ttyACM0" before "/dev/ttyS0".
            Assert.Equal(names.OrderBy(Function(n) n, StringComparer.Ordinal).First(), form.cmbport.Text)
            WaitFor(Function() form.Text.StartsWith("EOS-Astro : "))
            ' The prefix "EOS-Astro : " is 12 characters long, and the rest splits on "  --  "
            ' into a date part and a time part.
            Dim shown = Split(form.Text.Substring(12), "  --  ")
            ' The three-second window allows for the title clock being refreshed only from time to
            ' time.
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
            ' Only changes of the countdown label are recorded, so a tick that leaves the text
            ' unchanged adds nothing.
            Dim counts As New List(Of String) From {form.lbldecompte.Text}
            WaitFor(Function()
                        If counts.Last() <> form.lbldecompte.Text Then counts.Add(form.lbldecompte.Text)
                        Return counts.Count = 3
                    End Function)
            Assert.Equal({"0", "1", "2"}, counts)
            form.cmdfermeture.PerformClick()
            Assert.False(form.SerialPort1.RtsEnable Or form.SerialPort1.IsOpen)
            Assert.True(form.cmdouverture.Enabled)
            ' A 1.5 s wait after closing checks that the counter stays at "2" and has stopped.
            Dim stopped = Now.AddSeconds(1.5)
            WaitFor(Function() Now > stopped)
            Assert.Equal("2", form.lbldecompte.Text)
            ' GO during a manual exposure ends it and starts the series on the same port.
            form.cmdouverture.PerformClick()
            form.qtA.Value = 1 : form.DureeA.Value = 1
            form.cmdGO.PerformClick()
            Assert.True(form.SerialPort1.IsOpen And form.SerialPort1.RtsEnable)
            Assert.Equal("Série A", form.lblencours.Text)
            Assert.False(form.Timer_manuel.Enabled)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub NoPortShowsErrorAndLeavesPortClosed()
        Dim form = Start()
        Try
            ' With the port list empty, both the manual exposure and GO must report "Erreur COM"
            ' and leave the port closed.
            form.cmbport.Items.Clear()
            Assert.Equal("Erreur COM", CloseBox(AddressOf form.cmdouverture.PerformClick))
            Assert.Equal("Erreur COM", CloseBox(AddressOf form.cmdGO.PerformClick))
            Assert.False(form.SerialPort1.IsOpen)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub SeriesRunsInOrderSkippingEmptyOnes()
        Dim form = Start()
        Try
            form.qtA.Value = 2 : form.DureeA.Value = 1
            ' Series B has a duration of 0, so it counts as empty and never appears in the
            ' expected steps.
            form.qtB.Value = 3 : form.DureeB.Value = 0
            form.qtC.Value = 1 : form.DureeC.Value = 1
            form.intervalle.Value = 0
            form.cmdGO.PerformClick()
            Assert.True(form.SerialPort1.IsOpen And form.SerialPort1.RtsEnable)
            Assert.Equal("Série A", form.lblencours.Text)
            Assert.True(form.chkA.Checked)
            Assert.False(form.cmdGO.Enabled Or form.cmdouverture.Enabled Or form.cmdfermeture.Enabled)
            Dim steps As New List(Of String)
            WaitFor(Function()
                        ' Each step joins the current series, the remaining-poses text, RTS and
                        ' chkc. A new entry is added only when this combination changes.
                        Dim state = form.lblencours.Text & "|" & form.lblreste.Text & "|" & form.SerialPort1.RtsEnable & "|" & form.chkc.Checked
                        If steps.Count = 0 OrElse steps.Last() <> state Then steps.Add(state)
                        Return form.lblencours.Text = "En attente"
                    End Function)
            ' RTS is high during each pose and low after it. When series C starts, chkc is
            ' checked, and the run ends with "En attente".
            Assert.Equal({"Série A|Reste 10 poses|True|False", "Série A|Reste 2 pose(s)|False|False",
                          "Série A|Interpose.|True|False", "Série A|Reste 1 pose(s)|False|False",
                          "Série C|Reste 0 pose(s)|True|True", "Série C|Reste 1 pose(s)|False|True",
                          "En attente|0|False|False"}, steps)
            AssertIdle(form)
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub GoEstimatesEndTime()
        Dim form = Start()
        Try
            form.qtA.Value = 5 : form.DureeA.Value = 30 : form.intervalle.Value = 10
            form.cmdGO.PerformClick()
            Dim prefix = "Heure estimée de la fin des poses =  "
            Assert.StartsWith(prefix, form.lblheurefin.Text)
            Dim shown = DateTime.Parse(form.lblheurefin.Text.Substring(prefix.Length))
            If shown < Now Then shown = shown.AddDays(1) ' the label holds only the time
            ' The range of 198 to 201 seconds brackets the end time estimated for 5 poses of 30 s
            ' with a 10 s interval.
            Assert.InRange(shown, Now.AddSeconds(198), Now.AddSeconds(201))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub StopEndsTheSeries()
        Dim form = Start()
        Try
            ' Turning the beep on lets AssertIdle check that STOP clears it.
            form.qtA.Value = 1 : form.DureeA.Value = 5 : form.chkbeep.Checked = True
            form.cmdGO.PerformClick()
            ' A countdown of "5" shows that the exposure is under way when STOP is pressed.
            WaitFor(Function() form.lbldecompte.Text = "5")
            form.cmdSTOP.PerformClick()
            AssertIdle(form)
        Finally
            form.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' This is the idle state expected after STOP or the end of a series: the port is closed,
    ''' labels are reset, checks are cleared, buttons are enabled and the automatic timers are
    ''' stopped.
    ''' </summary>
    Private Sub AssertIdle(form As frmastro)
        Assert.False(form.SerialPort1.RtsEnable Or form.SerialPort1.IsOpen)
        Assert.Equal({"En attente", "0", "0", ""}, {form.lblencours.Text, form.lblreste.Text, form.lbldecompte.Text, form.lblheurefin.Text})
        Assert.False(form.chkA.Checked Or form.chkb.Checked Or form.chkc.Checked Or form.chkd.Checked Or form.chke.Checked Or form.chkbeep.Checked)
        Assert.True(form.cmdGO.Enabled And form.cmdouverture.Enabled)
        Assert.False(form.Timer_auto.Enabled Or form.Timer_intervalle.Enabled)
    End Sub

    <Fact>
    Sub HelpShowsInfos()
        Dim form = Start()
        Try
            Assert.Equal("Infos", CloseBox(AddressOf form.cmdaide.PerformClick))
        Finally
            form.Dispose()
        End Try
    End Sub

    <Fact>
    Sub QuitterEndsTheProgram()
        ' The program is run as a separate mono process, so that Quitter ends that process rather
        ' than the test host.
        Dim program = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EOSAPN.exe") & """") With {.UseShellExecute = False})
        Try
            ' Pressing Return dismisses the Infos box that the program shows at start-up.
            Xdotool("--onlyvisible ^Infos$ key Return")
            ' A click that comes while the window is still being shown is lost: it is tried again.
            For attempt = 1 To 5
                ' %1 refers to the first window found by the search, and the click lands 10 pixels
                ' into it.
                Xdotool("--onlyvisible ^Quitter$ mousemove --window %1 10 10 click 1")
                If program.WaitForExit(3000) Then Exit For
            Next
            Assert.True(program.HasExited)
            Assert.Equal(0, program.ExitCode)
        Finally
            ' If the program is still running after the attempts, it is killed so it cannot
            ' outlive the test.
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    ''' <summary>
    ''' The --sync option makes xdotool wait until a window matching the anchored name appears, and
    ''' timeout stops the wait after 30 seconds.
    ''' </summary>
    Private Sub Xdotool(search As String)
        Process.Start(New ProcessStartInfo("timeout", "30 xdotool search --sync --name " & search) With {.UseShellExecute = False}).WaitForExit()
    End Sub
End Class
