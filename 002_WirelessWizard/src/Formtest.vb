Imports System.Windows.Forms.DataVisualization.Charting

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class Formtest
    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
    ''' <summary>
    ''' Shared, so one value serves every instance of the form for the life of the process.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As Formtest
    Private Shared m_InitializingDefInstance As Boolean
#End Region

    Private components As System.ComponentModel.IContainer
    Public ToolTipMain As System.Windows.Forms.ToolTip
    Friend WithEvents cipdetail As System.Windows.Forms.Label
    Friend WithEvents opennet As System.Windows.Forms.Label
    Friend WithEvents ipconf As System.Windows.Forms.Label
    Friend WithEvents speed As System.Windows.Forms.Label
    Friend WithEvents chklink As System.Windows.Forms.Label
    Friend WithEvents clink As System.Windows.Forms.Label
    Friend WithEvents cip As System.Windows.Forms.Label
    Friend WithEvents chkip As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Shape5 As Artinsoft.VB6.Gui.ShapeHelper
    Friend WithEvents Shape4 As Artinsoft.VB6.Gui.ShapeHelper
    Friend WithEvents Shape2 As Artinsoft.VB6.Gui.ShapeHelper
    Friend WithEvents Shape1 As Artinsoft.VB6.Gui.ShapeHelper
    Friend WithEvents lblRank As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rpack As System.Windows.Forms.Label
    Friend WithEvents spack As System.Windows.Forms.Label
    Friend WithEvents avgtime As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chksign As System.Windows.Forms.Label
    Friend WithEvents csign As System.Windows.Forms.Label
    Friend WithEvents cinet As System.Windows.Forms.Label
    Friend WithEvents cazul As System.Windows.Forms.Label
    Friend WithEvents chkinet As System.Windows.Forms.Label
    Friend WithEvents chkazul As System.Windows.Forms.Label
    Private listBoxHelper1 As Artinsoft.VB6.Gui.ListBoxHelper
    Private listBoxComboBoxHelper1 As Artinsoft.VB6.Gui.ListControlHelper
    Friend WithEvents Shape77 As System.Windows.Forms.Label
    Friend WithEvents PingChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents chkMute As System.Windows.Forms.CheckBox
    Friend WithEvents teststart As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rstLbl As System.Windows.Forms.Label

    ''' <summary>
    ''' Length of the rank ring in AddPing; since the shown rank is the mean of all 15 entries, one
    ''' new ping can move it by at most 255 / 15 = 17 rank points.
    ''' </summary>
    Const PING_HIST_SAMPLESIZE = 15
    ''' <summary>
    ''' 900 seconds is 15 minutes.
    ''' </summary>
    Const AUTOSHUTOFF_SECONDS = 900
    ''' <summary>
    ''' Class-level Dim fields are Private, and each starts at zero or False for every new instance
    ''' of the form.
    ''' </summary>
    Dim changing As Boolean
    ''' <summary>
    ''' avtime sums the round-trip times of answered pings only, and avcount counts them, so avtime
    ''' / avcount is the mean shown in avgtime and sentcount - avcount is the number of missed
    ''' packets.
    ''' </summary>
    Dim avtime As Integer 'average time
    Dim avcount As Integer 'temporary count
    Dim sentcount As Integer 'Number of ping sent
    ''' <summary>
    ''' Jitter is a running smoothed value of the change between consecutive round-trip times,
    ''' updated in tmrPing_Tick.
    ''' </summary>
    Dim jitter As Integer 'Jitter
    Dim jittprev As Integer 'Jitter 'previous
    ''' <summary>
    ''' pingcurr is set to 5000 on start as a marker for "no reply yet"; the first reply overwrites
    ''' it before pingprev copies it, so the first difference fed into jitter is zero.
    ''' </summary>
    Dim pingcurr As Integer 'For jitter
    Dim pingprev As Integer 'For jitter "previous ping time"

    ''' <summary>
    ''' The mute command code (8) goes in the high word of lParam: 8 &lt;&lt; 16 = &amp;H80000, with
    ''' the low word left at zero.
    ''' </summary>
    Private Const APPCOMMAND_VOLUME_MUTE As Integer = &H80000
    ''' <summary>
    ''' A window that does not handle WM_APPCOMMAND passes it up to the shell, which acts on it.
    ''' Mute is a toggle, so sending it twice restores the earlier state.
    ''' </summary>
    Private Const WM_APPCOMMAND As Integer = &H319

    ''' <summary>
    ''' Every parameter is IntPtr, so no string marshalling applies and the W suffix only picks the
    ''' export by name. The call is synchronous and does not return until the target window has
    ''' handled the message.
    ''' </summary>
    Public Declare Function SendMessageW Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal Msg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    ''' <summary>
    ''' Zero means the ring is empty and must be seeded; otherwise it is the 1-based slot the next
    ''' rank goes into, cycling from 1 to PING_HIST_SAMPLESIZE.
    ''' </summary>
    Private NextPing As Integer
    ''' <summary>
    ''' Holds the moment the ping test started, not when it will end; tmrMaxRun_Tick adds
    ''' AUTOSHUTOFF_SECONDS to it.
    ''' </summary>
    Private StopTime As Date

    ''' <summary>
    ''' While True, Combo2_SelectedIndexChanged returns at once and leaves PingCmdSize as it was.
    ''' </summary>
    Private isInitializingComponent As Boolean


    Public Sub InitializeoptStartStop()
        Me.optStartStop(1) = _optStartStop_1
        Me.optStartStop(0) = _optStartStop_0
    End Sub

    ''' <summary>
    ''' tmrPing_Tick writes Text3(0) through Text3(5) by index, so this must have run before the
    ''' first ping.
    ''' </summary>
    Public Sub InitializeText3()
        Me.Text3(5) = _Text3_5
        Me.Text3(4) = _Text3_4
        Me.Text3(3) = _Text3_3
        Me.Text3(2) = _Text3_2
        Me.Text3(1) = _Text3_1
        Me.Text3(0) = _Text3_0
    End Sub

    Public Sub InitializeLabel1()
        Me.Label1(7) = _Label1_7
        Me.Label1(6) = _Label1_6
        Me.Label1(5) = _Label1_5
        Me.Label1(4) = _Label1_4
        Me.Label1(3) = _Label1_3
        Me.Label1(2) = _Label1_2
        Me.Label1(1) = _Label1_1
        Me.Label1(0) = _Label1_0
    End Sub

    ''' <summary>The short sound of each answered ping, by which a wireless antenna is aimed.</summary>
    Public Shared Sub MakeABeep()
        ' Shared, so it needs no form instance; tmrPing_Tick calls it once per answered ping, so
        ' the beeps come at the pace of the ping interval.
        Pinger2012PInvoke.SafeNative.winmm.apisndPlaySound("SystemDefault", 1)
    End Sub

    Private Sub Formtest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BackColor = Color1
        ' The hot and stop images wait off the form; they take the place of the buttons they stand for.
        teststarthot.Location = teststart.Location
        teststop.Location = teststart.Location
        teststophot.Location = teststart.Location
        ' testagain sits 8 pixels left of donebutt, top-aligned; for example, donebutt.Left 300
        ' and testagain.Width 100 give a Left of 192.
        testagain.Location = New Point(donebutt.Left - testagain.Width - 8, donebutt.Top)
        testagainhot.Location = testagain.Location
        teststop.Visible = False
        ' Test & Fix covers the ping controls with Picture1; aim / advanced ping shows them.
        Dim aiming As Boolean = Not Picture1.Visible
        Frame2.Visible = aiming
        Combo1.Visible = aiming
        Combo2.Visible = aiming
        Label12.Visible = aiming
        Label13.Visible = aiming
        Label14.Visible = aiming
        ' Copying the items in order keeps indexes equal to Form1's list, which
        ' Combo1_SelectionChangeCommitted relies on when it hands the index back; the selection is
        ' copied only after the items exist.
        Combo1.Items.Clear()
        For Each item As Object In Form1.DefInstance.Combo1.Items
            Combo1.Items.Add(item)
        Next
        Combo1.SelectedIndex = Form1.DefInstance.Combo1.SelectedIndex
        Text1.Text = Form1.DefInstance.Tadresa.Text
        If LangSetup = "Spanish" Then
            teststartLBL.Text = "Probar Inalámbrico INICIAR"
            teststopLBL.Text = "Probar Inalámbrico PARAR"
            teststart.Image = probpic.Image
            teststarthot.Image = probhotpic.Image
            teststop.Image = pararpic.Image
            teststophot.Image = pararhotpic.Image
        End If
        ' tmrtest_Tick treats an empty verdict label as a step not yet done, so blank labels make
        ' the checklist start from its first step.
        sumar.Text = ""
        For Each verdict As Label In New Label() {cip, clink, cinet, cazul, csign}
            verdict.Text = ""
        Next
        ' Called directly so the network name and bars show at once, before tmrSSID's first tick.
        tmrSSID_Tick(tmrSSID, New System.EventArgs())
    End Sub

    ''' <summary>
    ''' Moving onto the bare form undoes every hover image; whether start or stop is shown follows
    ''' tmrPing.Enabled, so the button matches whether pinging is running.
    ''' </summary>
    Private Sub Formtest_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        teststart.Visible = Not tmrPing.Enabled
        teststarthot.Visible = False
        teststop.Visible = tmrPing.Enabled
        teststophot.Visible = False
        testagain.Visible = True
        testagainhot.Visible = False
        donebutt.Visible = True
        donehot.Visible = False
    End Sub

    ''' <summary>
    ''' Hover swaps in the hot image, and the hot control then takes the click; it only reverts when
    ''' the pointer reaches the form and Formtest_MouseMove runs.
    ''' </summary>
    Private Sub teststart_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles teststart.MouseMove
        teststart.Visible = False
        teststarthot.Visible = True
    End Sub

    Private Sub teststop_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles teststop.MouseMove
        teststop.Visible = False
        teststophot.Visible = True
    End Sub

    Private Sub testagain_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles testagain.MouseMove
        testagain.Visible = False
        testagainhot.Visible = True
    End Sub

    Private Sub donebutt_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles donebutt.MouseMove
        donebutt.Visible = False
        donehot.Visible = True
    End Sub

    ''' <summary>Starts pinging the chosen address, with the signal read alongside.</summary>
    Private Sub teststartLBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teststartLBL.Click, teststarthot.Click
        ' Every counter restarts, so statistics cover only this run; pingcurr gets the 5000 marker
        ' that tmrPing_Tick replaces with the first reply.
        avtime = 0 : avcount = 0 : sentcount = 0 : jitter = 0 : jittprev = 0 : pingcurr = 5000
        ' Zero makes AddPing fill the whole ring with the first rank instead of averaging it with
        ' old values.
        NextPing = 0
        StopTime = DateTime.Now
        ' A short first interval fires the first ping almost at once; tmrPing_Tick then sets the
        ' interval itself on every tick.
        tmrPing.Interval = 50
        tmrPing.Enabled = True
        tmrSSID.Enabled = True
        teststartLBL.Visible = False
        teststopLBL.Visible = True
        teststarthot.Visible = False
        teststop.Visible = True
    End Sub

    ''' <summary>
    ''' Also called from donebutt_Click and tmrMaxRun_Tick, so it must work even when pinging is
    ''' already stopped.
    ''' </summary>
    Private Sub teststopLBL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles teststopLBL.Click, teststop.Click, teststophot.Click
        tmrPing.Enabled = False
        tmrSSID.Enabled = False
        teststopLBL.Visible = False
        teststartLBL.Visible = True
        teststop.Visible = False
        teststophot.Visible = False
        teststart.Visible = True
    End Sub

    ''' <summary>Runs the checklist again.</summary>
    Private Sub testagain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testagain.Click, testagainhot.Click
        sumar.Text = ""
        For Each verdict As Label In New Label() {cip, clink, cinet, cazul, csign}
            verdict.Text = ""
        Next
        tmrtest.Enabled = True
    End Sub

    Private Sub donebutt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles donebutt.Click, donehot.Click
        ' The checklist timer is stopped first so no tick writes to the form after it closes.
        tmrtest.Enabled = False
        teststopLBL_Click(teststopLBL, New System.EventArgs())
        Me.Close()
    End Sub

    ''' <summary>The address to ping: the one Form1 works out for the same list entry.</summary>
    Private Sub Combo1_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.SelectionChangeCommitted
        ' Order matters: Form1's index is set before its handler runs, and Tadresa is read only
        ' after the handler has worked out the address for that entry.
        Form1.DefInstance.Combo1.SelectedIndex = Combo1.SelectedIndex
        Form1.DefInstance.Combo1_SelectionChangeCommitted(Combo1, e)
        Text1.Text = Form1.DefInstance.Tadresa.Text
    End Sub

    ''' <summary>The packet size: that many characters of Text2's pattern go in each ping.</summary>
    Private Sub Combo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo2.SelectedIndexChanged
        ' The designer sets the size before it fills Text2.
        If isInitializingComponent Then Exit Sub
        ' Val reads the leading number, so text with no number gives 0 and an empty payload; for
        ' example, size 32 with a 10-character Text2 loops to 40 characters and then keeps the
        ' first 32.
        Dim size As Integer = CInt(Val(Combo2.Text))
        Dim payload As String = ""
        Do While payload.Length < size
            payload = payload & Text2.Text
        Loop
        PingCmdSize = Strings.Left(payload, size)
    End Sub

    Private Sub bestchan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bestchan.Click
        ' Modal, so this form waits until the channel list is closed.
        frmchnllist.DefInstance.ShowDialog()
    End Sub

    ''' <summary>
    ''' The checklist, one item a tick: a valid IP (a gateway was given), the wireless link quality,
    ''' the Internet (the chosen address answers), the provider's connection (the gateway answers)
    ''' and the sign-in; then the advice.
    ''' </summary>
    Private Sub tmrtest_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrtest.Tick
        ' Each tick does exactly one step, chosen by the first verdict label still empty, so the
        ' form stays responsive between network calls; echo receives the ping reply and is not
        ' read afterwards.
        Dim echo As Pinger2012PInvoke.UnsafeNative.Structures.Icmp_Echo_Reply = Pinger2012PInvoke.UnsafeNative.Structures.Icmp_Echo_Reply.CreateInstance
        If cip.Text = "" Then
            Form1.DefInstance.CheckGateway()
            Verdict(cip, Form1.DefInstance.Tadresa.Text <> "0.0.0.0")
        ElseIf clink.Text = "" Then
            ' WiFi passes at a signal of 40 or more (for example "35" shows red); any other type,
            ' including none ("N/A"), is shown green, so the link step does not fail for non-WiFi
            ' adapters.
            If WirelessType() = "WiFi" Then
                clink.Text = VistaSIGNAL()
                clink.ForeColor = IIf(Val(clink.Text) >= 40, Color.Lime, Color.Red)
            Else
                clink.Text = IIf(WirelessType() = "", IIf(LangSetup = "Spanish", "N/D", "N/A"), WirelessType())
                clink.ForeColor = Color.Lime
            End If
        ElseIf cinet.Text = "" Then
            ' AndAlso skips the ping when sockets fail to start, so the step fails; SocketsCleanup
            ' runs either way. A PingS result of 0 counts as an answer.
            Verdict(cinet, SocketsInitialize() AndAlso PingS(GetIPFromHostName("www.google.com"), PingCmdSize, echo) = 0)
            SocketsCleanup()
        ElseIf cazul.Text = "" Then
            ' The same test as above, aimed at the gateway address found in the first step.
            Verdict(cazul, SocketsInitialize() AndAlso PingS(Form1.DefInstance.Tadresa.Text, PingCmdSize, echo) = 0)
            SocketsCleanup()
        Else
            ' Final tick: the timer stops, and each result is read back from its label colour, so
            ' Verdict's colours are the record of each step.
            tmrtest.Enabled = False
            Dim gateway As Boolean = cip.ForeColor = Color.Lime, link As Boolean = clink.ForeColor = Color.Lime
            Dim internet As Boolean = cinet.ForeColor = Color.Lime, provider As Boolean = cazul.ForeColor = Color.Lime
            Dim spanish As Boolean = LangSetup = "Spanish"
            ' Sign-in is OK only if the Internet answered; if only the gateway answered, it reads
            ' "Sign in" in red; otherwise "N/A".
            csign.Text = IIf(internet, "OK", IIf(provider, IIf(spanish, "Entrar", "Sign in"), IIf(spanish, "N/D", "N/A")))
            csign.ForeColor = IIf(internet, Color.Lime, Color.Red)
            ' Advice goes to the first failure in this order: IP, gateway, Internet, link. For
            ' example, with the gateway answering but the Internet not, the sign-in advice is
            ' given even if the signal is also weak.
            If Not gateway Then
                sumar.Text = IIf(spanish, "Sin dirección IP válida: la red no dio ninguna. Compruebe que el adaptador esté encendido y conectado (Abrir Conexiones de Red).", "No valid IP address: the network gave none. Check that the adapter is on and connected (Open Network Connections).")
            ElseIf Not provider Then
                sumar.Text = IIf(spanish, "El router no responde. Apáguelo y enciéndalo de nuevo, luego pruebe otra vez.", "The router does not answer. Switch it off and on again, then test again.")
            ElseIf Not internet Then
                sumar.Text = IIf(spanish, "Está en la red pero no en Internet. Entre en la red, o revise la dirección elegida.", "You are on the network but not on the Internet. Sign in to the network, or check the address chosen.")
            ElseIf Not link Then
                sumar.Text = IIf(spanish, "La señal inalámbrica es débil. Acérquese, o apunte la antena con Ping Avanzado / Apuntar Inalámbrico.", "The wireless signal is weak. Move closer, or aim the antenna with Advanced Ping / Aim Wireless.")
            Else
                sumar.Text = IIf(spanish, "Su conexión funciona. No hace falta ningún arreglo.", "Your connection works. No fix is needed.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Text and colour are set together, and the final checklist step reads only the colour, so
    ''' both must change in step.
    ''' </summary>
    Private Sub Verdict(ByVal result As Label, ByVal passed As Boolean)
        result.Text = IIf(passed, "OK", IIf(LangSetup = "Spanish", "Falló", "Failed"))
        result.ForeColor = IIf(passed, Color.Lime, Color.Red)
    End Sub

    ''' <summary>One ping of the chosen address: the packet statistics, the rank and the details.</summary>
    Private Sub tmrPing_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPing.Tick
        Dim Res As Pinger2012PInvoke.UnsafeNative.Structures.Icmp_Echo_Reply = Pinger2012PInvoke.UnsafeNative.Structures.Icmp_Echo_Reply.CreateInstance
        Dim PingVal, rank As Integer
        ' If sockets fail to start, the tick ends without counting a ping or changing the
        ' interval, so the next attempt comes at the same pace.
        If Not SocketsInitialize() Then Exit Sub
        PingVal = PingS(Text1.Text, PingCmdSize, Res)
        SocketsCleanup()
        sentcount += 1
        ' A failed ping leaves this one-second interval; only an answer shortens it.
        tmrPing.Interval = 1000
        If PingVal = 0 Then
            If pingcurr = 5000 Then pingcurr = Res.Roundtriptime
            pingprev = pingcurr
            pingcurr = Res.Roundtriptime
            jittprev = jitter
            ' Jitter moves 1/64 of the way toward the latest change, and the result is rounded
            ' into an Integer; from 0, a change of 64 ms gives 1, but a change of 30 ms gives
            ' 0.47, which rounds back to 0.
            jitter = jittprev + ((Math.Abs(pingcurr - pingprev) - jittprev) / 64)
            avtime += Res.Roundtriptime
            avcount += 1
            ' The interval is twice the round trip, held between 377 and 1000 ms: 100 ms gives
            ' 377, 300 ms gives 600, and 700 ms gives 1000.
            tmrPing.Interval = Math.Min(Math.Max(Res.Roundtriptime * 2, 377), 1000)
            ' 0 ms gives 255, 200 ms gives 127.5, which rounds to 128, and 400 ms gives 0; longer
            ' trips go negative. A failed ping leaves rank at 0, which pulls the average down.
            rank = 255 - Res.Roundtriptime * 255 / 400
            MakeABeep()
        End If
        spack.Text = sentcount
        rpack.Text = avcount
        ' avgtime shows "-" until a reply arrives; Math.Max only guards the division.
        avgtime.Text = IIf(avcount > 0, Math.Round(avtime / Math.Max(avcount, 1)) & " ms", "-")
        misspack.Text = sentcount - avcount
        jittpack.Text = jitter & " ms"
        ' From here on, rank is the ring average rather than this ping's own value.
        rank = AddPing(rank)
        Dim dPercent As Decimal = CDec(rank / 255 * 100)
        ' The curve lifts middle values and leaves 0 and 100 fixed: 50 becomes 50 + 50 × 50 ×
        ' 0.006 = 65, and 80 becomes 89.6, which rounds to 90.
        Dim iPercent As Integer = Math.Round(dPercent + ((100 - dPercent) * dPercent * 0.006))
        lblRank.Text = Str(iPercent).Trim & "%"
        ' 80% and above shows green, 65% to 79% yellow, and anything lower red.
        lblRank.BackColor = IIf(iPercent >= 80, Color.Lime, IIf(iPercent >= 65, Color.Yellow, Color.Red))
        ' The details show Res exactly as PingS left it, even when the ping failed.
        Text3(0).Text = GetStatusCode(PingVal)
        Text3(1).Text = Text1.Text
        Text3(2).Text = Res.Roundtriptime & " ms"
        Text3(3).Text = Res.Datasize & " bytes"
        ' Reports the length of the payload string built in Combo2_SelectedIndexChanged.
        Text3(4).Text = Len(PingCmdSize) & " sent"
        Text3(5).Text = Res.Datapointer
    End Sub

    ''' <summary>The ring of the last PING_HIST_SAMPLESIZE ranks, as Form1.AddPing keeps it.</summary>
    Private Function AddPing(ByVal rank As Integer) As Integer
        ' Seeding every slot with the first rank starts the average at that value instead of near
        ' zero.
        If NextPing = 0 Then
            For i As Integer = 0 To PING_HIST_SAMPLESIZE - 1
                RecentPings(i) = rank
            Next i
            NextPing = 2
            Return rank
        End If
        ' Slot NextPing - 1 receives the rank: after seeding, index 1 is written first, index 14
        ' is reached when NextPing is 15, and the wrap to 1 then writes index 0.
        RecentPings(NextPing - 1) = rank
        NextPing = IIf(NextPing >= PING_HIST_SAMPLESIZE, 1, NextPing + 1)
        ' Every slot is averaged with equal weight, so a rank leaves the average after 15 more
        ' pings.
        Return Math.Round(RecentPings.Sum() / PING_HIST_SAMPLESIZE)
    End Function

    ''' <summary>The network name, its signal and the five bars, one lit for each 20%.</summary>
    Private Sub tmrSSID_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSSID.Tick
        ' The signal is read once, so the label and the bars show the same reading.
        Dim signal As String = VistaSIGNAL()
        lblSSID.Text = "SSID: " & VistaSSID()
        lblStrength.Text = "Signal: " & signal
        Dim bars() As Artinsoft.VB6.Gui.ShapeHelper = {barr20, barr40, barr60, barr80, barr100}
        For i As Integer = 0 To 4
            ' Bar i lights at (i + 1) × 20 − 10, giving thresholds of 10, 30, 50, 70 and 90; a
            ' signal of 55 lights three bars.
            bars(i).BackColor = IIf(Val(signal) >= (i + 1) * 20 - 10, Color.Lime, Color.Gray)
        Next i
    End Sub

    ''' <summary>The ping test stops by itself AUTOSHUTOFF_SECONDS after it started.</summary>
    Private Sub tmrMaxRun_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMaxRun.Tick
        ' This acts only while tmrPing runs, so once the test has stopped it does not call stop
        ' again.
        If tmrPing.Enabled And DateTime.Now > StopTime.AddSeconds(AUTOSHUTOFF_SECONDS) Then
            teststopLBL_Click(teststopLBL, New System.EventArgs())
        End If
    End Sub
End Class
