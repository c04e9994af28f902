Friend Class frmOptions
	Inherits System.Windows.Forms.Form

    'it's common to create a default instance for each form class
    'until proven otherwise, help maintain the vb6 codebase
    'for now, we'll expose a default instance out of each form
    Private Shared m_vb6FormDefInstance As frmOptions
    Private Shared m_InitializingDefInstance As Boolean

    Public Shared Property DefInstance() As frmOptions
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmOptions()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmOptions)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    Public Sub New()
        MyBase.New()
        If m_vb6FormDefInstance Is Nothing Then
            If m_InitializingDefInstance Then
                m_vb6FormDefInstance = Me
            Else
                Try
                    'For the start-up form, the first instance created is the default instance.
                    If System.Reflection.Assembly.GetExecutingAssembly.EntryPoint.DeclaringType Is Me.GetType Then
                        m_vb6FormDefInstance = Me
                    End If
                Catch
                End Try
            End If
        End If
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private Sub ReleaseResources(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Dispose(True)
    End Sub

    Private Sub apingCombo_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles apingCombo.SelectedIndexChanged
        If apingCombo.Text = "60 sec" Then
            AutopingTime = 60
        End If
        If apingCombo.Text = "30 sec" Then
            AutopingTime = 30
        End If
        SaveSetting("TornedexLinkTest", "Settings", "AutopingTime", CStr(AutopingTime))
    End Sub

	Private Sub copylbl_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles copylbl.Click
        Pinger2012PInvoke.SafeNative.shell32.ShellExecute(Form1.DefInstance.Handle.ToInt32(), "open", "license.html", Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
	End Sub
    Private Sub databaseChk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles databaseChk.CheckStateChanged
		If databaseChk.CheckState = CheckState.Checked Then
            SaveSetting("TornedexLinkTest", "Settings", "NewNetwork", "database")
		Else
            SaveSetting("TornedexLinkTest", "Settings", "NewNetwork", "local")
		End If
	End Sub

	Private Sub donebutt_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles donebutt.MouseMove
		donehot.Visible = True
		donebutt.Visible = False
	End Sub

	Private Sub donehot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles donehot.Click
		donebutt_Click(donebutt, New System.EventArgs())
	End Sub

	Private Sub frmOptions_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
		donehot.Visible = False
		donebutt.Visible = True
		chkupdate.Visible = True
		chkupdatehot.Visible = False
	End Sub

	Public Sub chkupdate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkupdate.Click
		Dim rSender As DialogResult ' For handling msgbox returnvalue
        Form1.DefInstance.tmrAutoping.Enabled = False
        Dim DWNsource As String
        Dim DWNdest As String
		Dim sNum As Integer
        Label3.Text = "Please wait ..."
		If LangSetup = "Spanish" Then
			Label3.Text = "Por favor espera..."
		End If
		Label3.Visible = True
        DWNsource = "http://www.tornedex.com/support/ver8.txt"
        DWNdest = My.Application.Info.DirectoryPath & "\version.txt"

        If DownloadFile(DWNsource, DWNdest) = True Then
            sNum = FreeFile()
            FileOpen(sNum, DWNdest, OpenMode.Input)
            Text1.Text = InputString(sNum, CInt(LOF(sNum)))
            FileClose(sNum)

            If Text1.Text <> Form1.DefInstance.Text Then
                If LangSetup = "Spanish" Then
                    rSender = MessageBox.Show("Nueva versión disponible! Descargar e instalar " + Text1.Text + " ?", "Actualización Info", MessageBoxButtons.YesNo)
                Else
                    rSender = MessageBox.Show("New version available! Download and install " + Text1.Text + " ?", "Update Info", MessageBoxButtons.YesNo)
                End If
                Label3.Visible = False
                If rSender = DialogResult.Yes Then
                    Label3.Text = "Please wait ..."
                    If LangSetup = "Spanish" Then
                        Label3.Text = "Por favor espera..."
                    End If
                    Label3.Visible = True
                    DWNsource = "http://www.tornedex.com/support/tornedex8.upd"
                    DWNdest = My.Application.Info.DirectoryPath & "\update.exe"

                    If DownloadFile(DWNsource, DWNdest) = True Then
                        Form1.DefInstance.updLbl.Visible = False
                        Form1.DefInstance.blicktmr.Enabled = False
                        If LangSetup = "Spanish" Then
                            rSender = MessageBox.Show("Actualización terminada!", "Éxito", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            rSender = MessageBox.Show("Download complete, hit OK to update.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        Label3.Visible = False
                        Me.Hide()
                        Form1.DefInstance.Hide()

                        Dim startInfo As New ProcessStartInfo(My.Application.Info.DirectoryPath & "\update.exe")
                        startInfo.WindowStyle = ProcessWindowStyle.Normal
                        Process.Start(startInfo)
                        Form1.DefInstance.Close()

                    Else
                        If LangSetup = "Spanish" Then
                            rSender = MessageBox.Show("Incapaz descargar el archivo de la actualización! Por favor cheque más adelante.", "Error de la comunicación", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            rSender = MessageBox.Show("Unable to download the update file! Please check later.", "Communication Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        Label3.Visible = False
                    End If
                Else
                    Me.Hide()
                End If
            Else
                If LangSetup = "Spanish" Then
                    rSender = MessageBox.Show("Estás utilizando la versión actual.", "Actualización Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    rSender = MessageBox.Show("You are using current version.", "Update Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Label3.Visible = False
            End If
        Else
            If LangSetup = "Spanish" Then
                rSender = MessageBox.Show("Incapaz conectar con el servidor! Comprobar por favor más adelante.", "Error de la comunicación", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                rSender = MessageBox.Show("Unable connect to the server! Please check later.", "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            Label3.Visible = False

        End If
        If AutopingInTray = True Then
            Form1.DefInstance.tmrAutoping.Enabled = True
        End If
	End Sub

    Private Sub chkAutoping_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAutoping.CheckStateChanged
        SaveSetting("TornedexLinkTest", "Settings", "Autoping", IIf(chkAutoping.CheckState = CheckState.Checked, "0", "1"))
        AutopingInTray = True
    End Sub

    Private Sub chkStartTray_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStartTray.CheckStateChanged
		SaveSetting("TornedexLinkTest", "Settings", "NoStartInTray", IIf(chkStartTray.CheckState = CheckState.Checked, "0", "1"))
        StartInTray = chkStartTray.CheckState
	End Sub

	Private Sub chkupdate_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkupdate.MouseMove
		chkupdate.Visible = False
		chkupdatehot.Visible = True
	End Sub
    Private Sub chkupdatehot_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkupdatehot.Click
        chkupdate_Click(chkupdate, New System.EventArgs())
    End Sub
    Public Sub chkWinStart_CheckChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkWinStart.CheckStateChanged
        Dim regkey As Microsoft.Win32.RegistryKey
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        If (regkey Is Nothing) Then
            MsgBox("Start up folder is not present in registry!")
        Else
            If (chkWinStart.CheckState = CheckState.Checked) Then
                regkey.SetValue("Wireless_Wizard", """" + Application.ExecutablePath + """")
            Else
                regkey.DeleteValue("Wireless_Wizard")
            End If
            regkey.Close()
        End If

    End Sub
    Public Sub donebutt_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles donebutt.Click
		If (Val(GetSetting("TornedexLinkTest", "Settings", "NoStartInTray", "")) = CheckState.Checked) Or (GetSetting("TornedexLinkTest", "Settings", "NoStartInTray", "") = "") Then
			StartInTray = False
		Else
			StartInTray = True
		End If
        If AutopingInTray = True Then
            Form1.DefInstance.tmrAutoping.Enabled = True
        End If
        If webmailbox.Text = "Tornedex Mail" Then
            WebMailCustom = WebMail
        End If
        If webmailbox.Text = "Hotmail/MSN" Then
            WebMailCustom = "http://www.hotmail.com"
        End If
        If webmailbox.Text = "GMail" Then
            WebMailCustom = "http://www.gmail.com"
        End If
        If webmailbox.Text = "Yahoo Mail" Then
            WebMailCustom = "http://www.yahoo.com"
        End If
        Me.Close()
	End Sub

	Private Sub frmOptions_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Me.BackColor = Color1
		chkTray.BackColor = Color1
        chkStartTray.BackColor = Color1
		chkWinStart.BackColor = Color1
        chkAutoping.BackColor = Color1
		databaseChk.BackColor = Color1
		verrel.BackColor = Color1
        verrel.Text = "Version release date - January, 2018"
		If LangSetup = "Spanish" Then
            verrel.Text = "Fecha del lanzamiento de la versión - January, 2018"
        End If
		copylbl.BackColor = Color1
		Label2.BackColor = Color1
		Label3.BackColor = Color1
		Label4.BackColor = Color1
        Label5.BackColor = Color1
        Label6.BackColor = Color1
		ScanCard()
		langbox.Text = "English"
		If LangSetup = "Spanish" Then
			langbox.Text = "Espanol"
		End If
        Dim Value As String
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim t, Key, field2 As String
        Key = "Software\Tornedex\Tray"
        field2 = "Start"
        Value = GetHKCURegistryInfo(Key, field2)
        If Value = "1" Then
            chkStartTray.CheckState = CheckState.Checked
            chkStartTray_CheckStateChanged(chkStartTray, New System.EventArgs())
            Key = "Software\Tornedex\Tray"
            field2 = "Start"
            t = SetHKCURegistryInfo(Key, field2, "0")
        End If
        Dim Start_Value As String = ""
        regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", False)
        If Not regkey Is Nothing Then
            Start_Value = regkey.GetValue("Wireless_Wizard")
            If (Start_Value <> "") Then
                chkWinStart.CheckState = CheckState.Checked
            End If
        End If
        If GetSetting("TornedexLinkTest", "Settings", "NewNetwork", "") = "local" Then
            databaseChk.CheckState = CheckState.Unchecked
        Else
            databaseChk.CheckState = CheckState.Checked
        End If
        If Val(GetSetting("TornedexLinkTest", "Settings", "NoMinimizeToTray", "")) = 0 Then
            chkTray.CheckState = CheckState.Checked
        Else
            chkTray.CheckState = CheckState.Unchecked
            StartInTray = False
        End If
        chkTray.CheckState = CheckState.Checked
        If (Val(GetSetting("TornedexLinkTest", "Settings", "NoStartInTray", "")) = CheckState.Checked) Or (GetSetting("TornedexLinkTest", "Settings", "NoStartInTray", "") = "") Then
            chkStartTray.CheckState = CheckState.Unchecked
            StartInTray = False
        Else
            chkStartTray.CheckState = CheckState.Checked
            StartInTray = True
        End If
        If AutopingTime = 60 Then
            apingCombo.Text = "60 sec"
        End If
        If AutopingTime = 30 Then
            apingCombo.Text = "30 sec"
        End If
        Dim wbmailbx As String
        wbmailbx = GetSetting("TornedexLinkTest", "Settings", "PreferredWebmail", "")
        If wbmailbx = "" Then
            wbmailbx = "Tornedex Mail"
        End If
        webmailbox.Text = wbmailbx
        If LangSetup = "Spanish" Then
            Me.Text = "Opciones"
            copylbl.Text = "Wizard es producto licenciado de Tornedex,Inc Copyright 2007"
            chkStartTray.Text = "Comienzo en la bandeja del sistema"
            chkTray.Text = "Reducen al mínimo en la bandeja del sistema"
            Label2.Text = "Seleccione interfaz Wi-Fi"
            Label3.Text = "Por favor espera..."
            Label4.Text = "Lenguaje"
            Label6.Text = "Webmail preferido"
            chkupdate.Image = actualpic.Image
            chkupdatehot.Image = actualhotpic.Image
            donebutt.Image = Form1.DefInstance.termpic.Image
            donehot.Image = Form1.DefInstance.termhotpic.Image
        End If
	End Sub
    Private Sub frmOptions_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        Adapter = wificard.Text
        If LangSetup = "Spanish" Then
            Form1.DefInstance.srchbutt.Image = Form1.DefInstance.buscarbutt.Image
            Form1.DefInstance.srchbutthot.Image = Form1.DefInstance.buscarbutthot.Image
            Form1.DefInstance.tstnow.Image = Form1.DefInstance.probarpic.Image
            Form1.DefInstance.tstnowm.Image = Form1.DefInstance.probarhotpic.Image
            Form1.DefInstance.Frame2.Text = "Servicios al Usuario:"
            Form1.DefInstance.Frame3.Text = "Acoplamientos rápidos:"
            Form1.DefInstance.Label8.Text = "Identifica Red"
            Form1.DefInstance.optmnu.Text = "Opciones"
            Form1.DefInstance.tmnu.Text = "Herramientas"
            Form1.DefInstance.netinfoLbl.Text = "Demonstrar Network Info"
            Form1.DefInstance.tnmmnu.Text = "Prueba & Arreglo"
            Form1.DefInstance.emnu.Text = "Salida"
            Form1.DefInstance.exmnu.Text = "Salida"
            Form1.DefInstance.xoptmnu.Text = "Opciones"
            Form1.DefInstance.cfumnu.Text = "Chequerar Actualizacion"
            Form1.DefInstance.settmnu.Text = "Ajustes"
            Form1.DefInstance.setmnu.Text = "Ajustes"
            Form1.DefInstance.xtlmnu.Text = "Herramientas"
            Form1.DefInstance.tfmnu.Text = "Prueba & Arreglo"
            Form1.DefInstance.siamnu.Text = "Demostrar Network Info"
            Form1.DefInstance.sicmnu.Text = "IP configuración"
            Form1.DefInstance.oncmnu.Text = "Conexiones de red abiertas"
            Form1.DefInstance.rbtmnu.Text = "Prueba de la anchura de banda"
            Form1.DefInstance.siatmnu.Text = "Demostrar Network Info"
            Form1.DefInstance.onctmnu.Text = "Conexiones de red abiertas"
            Form1.DefInstance.rbttmnu.Text = "Prueba de la anchura de banda"
            Form1.DefInstance.aimLbl.Text = "WiFi Modem Aliniar "
            Form1.DefInstance.awmmnu.Text = "Aliniar antenna"
            Form1.DefInstance.awmtmnu.Text = "Aliniar antenna"


        Else
            Form1.DefInstance.srchbutt.Image = Form1.DefInstance.srchpic.Image
            Form1.DefInstance.srchbutthot.Image = Form1.DefInstance.srchhotpic.Image
            Form1.DefInstance.tstnow.Image = Form1.DefInstance.tstpic.Image
            Form1.DefInstance.tstnowm.Image = Form1.DefInstance.tsthotpic.Image
            Form1.DefInstance.signinbutt.Image = Form1.DefInstance.sinpic.Image
            Form1.DefInstance.signinmbutt.Image = Form1.DefInstance.sinhotpic.Image
            Form1.DefInstance.Frame2.Text = "Tools:"
            Form1.DefInstance.Frame3.Text = "Quick Links:"
            Form1.DefInstance.Label8.Text = "Add Network"
            Form1.DefInstance.optmnu.Text = "Options"
            Form1.DefInstance.netinfoLbl.Text = "Show Network Info"
            Form1.DefInstance.tnmmnu.Text = "Test && Fix"
            Form1.DefInstance.emnu.Text = "Exit"
            Form1.DefInstance.exmnu.Text = "Exit"
            Form1.DefInstance.xoptmnu.Text = "Options"
            Form1.DefInstance.cfumnu.Text = "Check for Update"
            Form1.DefInstance.settmnu.Text = "Settings"
            Form1.DefInstance.setmnu.Text = "Settings"
            Form1.DefInstance.xtlmnu.Text = "Tools"
            Form1.DefInstance.tfmnu.Text = "Test && Fix"
            Form1.DefInstance.siamnu.Text = "Show Network Detail"
            Form1.DefInstance.sicmnu.Text = "Show IP configuration"
            Form1.DefInstance.oncmnu.Text = "Open Network Connections"
            Form1.DefInstance.rbtmnu.Text = "Run Bandwidth Test"
            Form1.DefInstance.siatmnu.Text = "Show Network Detail"
            Form1.DefInstance.onctmnu.Text = "Open Network Connections"
            Form1.DefInstance.rbttmnu.Text = "Run Bandwidth Test"
            Form1.DefInstance.aimLbl.Text = "Aim Wireless Adapter / Ping"
            Form1.DefInstance.awmmnu.Text = "Aim Wireless Adapter / Ping"
            Form1.DefInstance.awmtmnu.Text = "Aim Wireless Adapter / Ping"
        End If


	End Sub

	Private Sub langbox_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles langbox.SelectionChangeCommitted
        LangSetup = "English"
		If langbox.Text = "Espanol" Then
            LangSetup = "Spanish"
		End If


	End Sub

	Private Sub lblHyperlink_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lblHyperlink.Click
		Pinger2012PInvoke.SafeNative.shell32.ShellExecute(Form1.DefInstance.Handle.ToInt32(), "open", "http://www.tornedex.com/providers/", Nothing, Nothing, ShowCommands.SW_SHOWNORMAL)
	End Sub

    Public Sub netprof_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles netprof.Click
        ' Network Profile Update
        DWNsource = "http://www.tornedex.com/providers/sync.php"
        DWNdest = My.Application.Info.DirectoryPath & "\publicdb.tmp"
        DownloadFile(DWNsource, DWNdest)

        DWNsource = "http://www.tornedex.com/providers/dbcsvkey.php"
        DWNdest = My.Application.Info.DirectoryPath & "\netmap.tmp"
        DownloadFile(DWNsource, DWNdest)

        System.IO.File.Copy(My.Application.Info.DirectoryPath & "\publicdb.tmp", My.Application.Info.DirectoryPath & "\publicdb.ini", True)
        System.IO.File.Copy(My.Application.Info.DirectoryPath & "\netmap.tmp", My.Application.Info.DirectoryPath & "\netmap.bin", True)

        Dim result As DialogResult = MessageBox.Show("Network Profiles Updated!" & Environment.NewLine & _
        "Program will restart.", "Update Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
        Form1.DefInstance.Hide()

        Dim startInfo As New ProcessStartInfo(Application.ExecutablePath)
        startInfo.WindowStyle = ProcessWindowStyle.Normal
        Process.Start(startInfo)
        Form1.DefInstance.Close()

    End Sub

    Private Sub webmailbox_SelectionChangeCommitted(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles webmailbox.SelectionChangeCommitted
        SaveSetting("TornedexLinkTest", "Settings", "PreferredWebmail", webmailbox.Text)
    End Sub

End Class
