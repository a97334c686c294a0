' Drives a camera release through the serial port's RTS line: raising RTS holds the shutter open
' and lowering it closes it, either by hand with Ouverture and Fermeture or through up to five
' programmed series, A to E. GO opens the port and calls gestion_serie, which starts the first
' unfinished series. Timer_auto then counts down each exposure and Timer_intervalle counts down
' the gap after it. When a series has no exposures left, the gap timer hands control back to
' gestion_serie for the next one. The form fields carry this state between ticks, and init resets
' all of it and closes the port.
Imports System.IO.Ports


Public Class frmastro
    Delegate Sub SetTextCallback(ByVal text As String)
    ''' <summary>
    ''' Holds the names from GetPortNames that fill the port list.
    ''' </summary>
    Dim myPort As Array
    ''' <summary>
    ''' duree is the tick count of each exposure in the running series, compteur the exposures still
    ''' to take in it, decompte the ticks left in the current exposure, and intervalle_pose the
    ''' ticks left in the current gap.
    ''' </summary>
    Dim duree As Integer = 0, compteur As Integer = 0, decompte As Integer = 0, intervalle_pose As Integer
    ''' <summary>
    ''' Each serie_ flag is set once its series has started, so gestion_serie skips it on later
    ''' calls; only init clears them.
    ''' </summary>
    Dim serie_A As Boolean = False
    Dim serie_B As Boolean = False
    Dim serie_C As Boolean = False
    Dim serie_D As Boolean = False
    Dim serie_E As Boolean = False

    ''' <summary>
    ''' Returns the form to idle: lowers RTS so the shutter is released, closes the port, stops all
    ''' three countdown timers and clears the flags and counters. PortName is set only after Close,
    ''' since SerialPort refuses a name change while open.
    ''' </summary>
    Private Sub init()
        SerialPort1.RtsEnable = False
        SerialPort1.Close()
        SerialPort1.PortName = cmbport.Text
        cmdouverture.Enabled = True
        cmdfermeture.Enabled = False
        cmdGO.Enabled = True
        serie_A = False
        serie_B = False
        serie_C = False
        serie_D = False
        serie_E = False
        chkA.Checked = False
        chkb.Checked = False
        chkc.Checked = False
        chkd.Checked = False
        chke.Checked = False
        chkbeep.Checked = False
        Timer_auto.Enabled = False
        Timer_intervalle.Enabled = False
        Timer_manuel.Enabled = False
        compteur = 0
        decompte = 0
        lblencours.Text = "En attente"
        lblreste.Text = "0"
        lbldecompte.Text = "0"
        lblheurefin.Text = ""
    End Sub

    Private Sub frmastro_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lets loading carry on past a failing step, such as selecting item 0 when no port was
        ' found; the COM buttons check for the empty list themselves.
        On Error Resume Next
        Dim msg_aide As String = ""
        msg_aide = msg_aide & "TOUJOURS ETEINDRE l'APPAREIL PHOTO AVANT D'INSERER OU DE RETIRER LE JACK DANS L'APN !!!" & vbCr
        msg_aide = msg_aide & "Rappel : vous utilisez ce programme sous votre responsabilité..." & vbCr
        MsgBox(msg_aide, MsgBoxStyle.Information, "Infos")
        init()
        myPort = IO.Ports.SerialPort.GetPortNames()
        Dim i As Integer
        ' With no port the array is empty, UBound gives -1 and the loop adds nothing.
        For i = 0 To UBound(myPort, 1)
            cmbport.Items.Add(myPort(i))
        Next
        cmbport.Text = cmbport.Items(0)
    End Sub

    ''' <summary>
    ''' End stops the whole program at once, without calling init.
    ''' </summary>
    Private Sub cmdend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdend.Click
        End
    End Sub

    ''' <summary>
    ''' The shutter stays open from here until Fermeture lowers RTS, while Timer_manuel shows the
    ''' elapsed ticks.
    ''' </summary>
    Private Sub cmdouverture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdouverture.Click
        If cmbport.Items.Count <= 0 Then
            MsgBox("Attention, aucun port COM détecté !", MsgBoxStyle.Critical, "Erreur COM")
        Else
            SerialPort1.PortName = cmbport.Text
            cmdouverture.Enabled = False
            cmdfermeture.Enabled = True
            SerialPort1.Open()
            SerialPort1.RtsEnable = True
            lbldecompte.Text = "0"
            Timer_manuel.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Lowers RTS before closing the port; GO also calls this to end any manual exposure before a
    ''' run.
    ''' </summary>
    Private Sub cmdfermeture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdfermeture.Click
        cmdouverture.Enabled = True
        cmdfermeture.Enabled = False
        SerialPort1.RtsEnable = False
        SerialPort1.Close()
        SerialPort1.PortName = cmbport.Text
        Timer_manuel.Enabled = False

    End Sub

    Private Sub Timer_manuel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_manuel.Tick
        ' Val reads the label's current number, so the count rises by one each tick from the 0 set
        ' by Ouverture.
        lbldecompte.Text = Val(lbldecompte.Text) + 1
    End Sub

    Private Sub cmdGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGO.Click
        If cmbport.Items.Count <= 0 Then
            MsgBox("Attention, aucun port COM détecté !", MsgBoxStyle.Critical, "Erreur COM")
        Else
            ' A manual exposure may still hold the port open: Fermeture ends it first.
            cmdfermeture_Click(sender, e)
            cmdouverture.Enabled = False
            cmdfermeture.Enabled = False
            cmdGO.Enabled = False
            ' The port is reopened because the Fermeture call just closed it, and it stays open
            ' through every series until init closes it.
            SerialPort1.PortName = cmbport.Text
            SerialPort1.Open()
            ' gestion_serie runs first so that serie_E is already set when E is the only series to
            ' run.
            gestion_serie()
            calcul_temps()
        End If

    End Sub

    Private Sub calcul_temps()
        Dim temps_estimation As Integer
        ' Each series counts its duration plus one interval per exposure: qtA 2, DureeA 30,
        ' intervalle 5 and the other quantities at zero give 2*30 + 5*2 = 70.
        temps_estimation = DureeA.Value * qtA.Value + intervalle.Value * qtA.Value + _
                            DureeB.Value * qtB.Value + intervalle.Value * qtB.Value + _
                            DureeC.Value * qtC.Value + intervalle.Value * qtC.Value + _
                            DureeD.Value * qtD.Value + intervalle.Value * qtD.Value + _
                            DureeE.Value * qtE.Value + intervalle.Value * qtE.Value
        ' Once series E has started, A to D are done or skipped, and only E is left.
        If serie_E Then temps_estimation = DureeE.Value * qtE.Value + intervalle.Value * qtE.Value
        ' The total is taken as seconds and added to the current time to show the expected end.
        lblheurefin.Text = "Heure estimée de la fin des poses =  " & FormatDateTime(DateAdd(DateInterval.Second, temps_estimation, Now), DateFormat.LongTime)
    End Sub

    Private Sub Timer_auto_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_auto.Tick
        ' Shows decompte before decrementing, so an exposure with duree 3 shows 3, 2, 1 and closes
        ' on the third tick.
        lbldecompte.Text = decompte
        decompte = decompte - 1
        lblreste.Text = "Reste " & compteur & " pose(s)"
        ' At zero the shutter closes, one exposure is counted off, and the gap countdown starts
        ' from intervalle.
        If decompte = 0 Then
            compteur = compteur - 1
            SerialPort1.RtsEnable = False
            Timer_auto.Enabled = False
            intervalle_pose = intervalle.Value
            Timer_intervalle.Enabled = True
        End If
    End Sub

    Private Sub Timer_intervalle_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_intervalle.Tick
        ' The gap also shows its value before decrementing, but it ends at -1 rather than 0. An
        ' intervalle of 2 shows 2, 1, 0 and lasts three ticks, and an intervalle of 0 still takes
        ' one tick.
        lbldecompte.Text = intervalle_pose
        lblreste.Text = "Interpose."
        intervalle_pose = intervalle_pose - 1
        ' With exposures left, the shutter reopens with a fresh countdown of duree; with none
        ' left, gestion_serie moves on to the next series.
        If intervalle_pose = -1 And compteur > 0 Then
            decompte = duree
            Timer_intervalle.Enabled = False
            Timer_auto.Enabled = True
            SerialPort1.RtsEnable = True
        ElseIf intervalle_pose = -1 And compteur = 0 Then
            Timer_intervalle.Enabled = False
            lblreste.Text = "Reste " & compteur & " pose(s)"
            gestion_serie()
        End If
    End Sub

    ''' <summary>
    ''' Starts the first series, in order A to E, whose quantity and duration are both above zero
    ''' and whose flag is still clear; a series with either value at zero is skipped. When none
    ''' qualifies the run is over.
    ''' </summary>
    Private Sub gestion_serie()
        If qtA.Value > 0 And DureeA.Value > 0 And serie_A = False Then
            serie_A = True
            compteur = qtA.Value
            duree = DureeA.Value
            decompte = duree
            SerialPort1.RtsEnable = True
            Timer_auto.Enabled = True
            lblencours.Text = "Série A"
            chkA.Checked = True
        ElseIf qtB.Value > 0 And DureeB.Value > 0 And serie_B = False Then
            serie_B = True
            compteur = qtB.Value
            duree = DureeB.Value
            decompte = duree
            SerialPort1.RtsEnable = True
            Timer_auto.Enabled = True
            lblencours.Text = "Série B"
            chkb.Checked = True
        ElseIf qtC.Value > 0 And DureeC.Value > 0 And serie_C = False Then
            serie_C = True
            compteur = qtC.Value
            duree = DureeC.Value
            decompte = duree
            SerialPort1.RtsEnable = True
            Timer_auto.Enabled = True
            lblencours.Text = "Série C"
            chkc.Checked = True
        ElseIf qtD.Value > 0 And DureeD.Value > 0 And serie_D = False Then
            serie_D = True
            compteur = qtD.Value
            duree = DureeD.Value
            decompte = duree
            SerialPort1.RtsEnable = True
            Timer_auto.Enabled = True
            lblencours.Text = "Série D"
            chkd.Checked = True
        ElseIf qtE.Value > 0 And DureeE.Value > 0 And serie_E = False Then
            ' Recomputes the end time from Now, counting series E alone.
            serie_E = True
            calcul_temps()
            compteur = qtE.Value
            duree = DureeE.Value
            decompte = duree
            SerialPort1.RtsEnable = True
            Timer_auto.Enabled = True
            lblencours.Text = "Série E"
            chke.Checked = True
        Else
            If chkbeep.Checked = True Then
                Beep()
            End If
            ' init also closes the port opened by GO and re-enables Ouverture and GO.
            init()
        End If

    End Sub

    Private Sub cmdSTOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSTOP.Click
        ' STOP can abort a run at any point: init lowers RTS, ending the current exposure, and
        ' stops the timers.
        init()
    End Sub

    Private Sub Timerhorloge_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerhorloge.Tick
        ' Keeps the title bar showing the current date and time.
        Me.Text = "EOS-Astro : " & FormatDateTime(Now(), DateFormat.ShortDate) & "  --  " & FormatDateTime(Now(), DateFormat.LongTime)
    End Sub

    Private Sub cmdaide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdaide.Click
        ' Shows the usage notes for the series, the interval and manual mode.
        Dim msg_aide As String = ""
        msg_aide = msg_aide & "Version 1.1" & vbCr
        msg_aide = msg_aide & "TOUJOURS ETEINDRE l'APPAREIL PHOTO AVANT DE BRANCHER LE DECLENCHEUR !!!" & vbCr
        msg_aide = msg_aide & " " & vbCr
        msg_aide = msg_aide & "Indiquez simplement le nombre de poses et leur durée dans les séries A/B/C/D/E." & vbCr
        msg_aide = msg_aide & "Cliquez sur [GO] pour lancer les séries de poses, [STOP] pour annuler." & vbCr
        msg_aide = msg_aide & "L'intervalle est la durée entre deux poses." & vbCr
        msg_aide = msg_aide & "La précision de la pose est de l'ordre de la seconde." & vbCr
        msg_aide = msg_aide & "Cliquez sur [Ouverture] lancer une pose en mode manuel, [Fermeture] pour stopper la pose." & vbCr
        msg_aide = msg_aide & " " & vbCr
        msg_aide = msg_aide & "Pour utiliser les séries sans être en pose longue (BULB), indiquez au moins 1s dans la durée (ex. time-Lapse diurne)." & vbCr
        msg_aide = msg_aide & "Rappel : vous utilisez ce programme sous votre responsabilité..." & vbCr
        MsgBox(msg_aide, MsgBoxStyle.Information, "Infos")
    End Sub
End Class
