Partial Class frmBNConfig
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBNConfig))
        Me.LogoPelvevo = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.BatLevel = New System.Windows.Forms.ProgressBar
        Me.txtPIN = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.panelBotones = New System.Windows.Forms.Panel
        Me.btnSet = New System.Windows.Forms.Button
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnConectar = New System.Windows.Forms.Button
        Me.btnDescon = New System.Windows.Forms.Button
        Me.panelAparear = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblBTRadio = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblpilcop = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtNap_R = New System.Windows.Forms.TextBox
        Me.txtUap_R = New System.Windows.Forms.TextBox
        Me.txtUap_P = New System.Windows.Forms.TextBox
        Me.txtLap_P = New System.Windows.Forms.TextBox
        Me.txtNap_P = New System.Windows.Forms.TextBox
        Me.txtLap_R = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.panelBarras = New System.Windows.Forms.Panel
        Me.lblchange_SONIDOS = New System.Windows.Forms.Label
        Me.lblchange_Total_Gain = New System.Windows.Forms.Label
        Me.lblchange_Mic_Gain = New System.Windows.Forms.Label
        Me.lblchange_Vol_HF = New System.Windows.Forms.Label
        Me.lblchange_Vol_VOX = New System.Windows.Forms.Label
        Me.lblchange_Vol_Tono = New System.Windows.Forms.Label
        Me.lblchange_SIDETONE = New System.Windows.Forms.Label
        Me.lblchange_Volumen_PELVEVO = New System.Windows.Forms.Label
        Me.pic_lock = New System.Windows.Forms.PictureBox
        Me.pic_unlock = New System.Windows.Forms.PictureBox
        Me.Val_Total_Gain = New System.Windows.Forms.Label
        Me.barTotal_gain = New System.Windows.Forms.TrackBar
        Me.LblTotal_gain = New System.Windows.Forms.Label
        Me.Val_Mic_Gain = New System.Windows.Forms.Label
        Me.barMIC_GAIN = New System.Windows.Forms.TrackBar
        Me.LblMIC_gain = New System.Windows.Forms.Label
        Me.Val_SIDETONE = New System.Windows.Forms.Label
        Me.barSIDETONE = New System.Windows.Forms.TrackBar
        Me.LblSIDETONE = New System.Windows.Forms.Label
        Me.Val_vol_HF = New System.Windows.Forms.Label
        Me.Val_Vol_VOX = New System.Windows.Forms.Label
        Me.Val_Vol_PELVEVO = New System.Windows.Forms.Label
        Me.Val_Vol_Tono = New System.Windows.Forms.Label
        Me.barVolumen_HF = New System.Windows.Forms.TrackBar
        Me.barVox = New System.Windows.Forms.TrackBar
        Me.barVolumen_PELVEVO = New System.Windows.Forms.TrackBar
        Me.barVolumen_Tono = New System.Windows.Forms.TrackBar
        Me.lblVolumen_Tono = New System.Windows.Forms.Label
        Me.lblVolumen_PELVEVO = New System.Windows.Forms.Label
        Me.lblVox = New System.Windows.Forms.Label
        Me.lblvolumen_HF = New System.Windows.Forms.Label
        Me.Val_Sonidos = New System.Windows.Forms.Label
        Me.barSonidos = New System.Windows.Forms.TrackBar
        Me.lblSonidos = New System.Windows.Forms.Label
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.txtUAP = New System.Windows.Forms.TextBox
        Me.txtNAP = New System.Windows.Forms.TextBox
        Me.txtLAP = New System.Windows.Forms.TextBox
        Me.panelComunicacion = New System.Windows.Forms.Panel
        Me.LblBatt = New System.Windows.Forms.Label
        Me.GrupoPC = New System.Windows.Forms.GroupBox
        Me.lblPilot = New System.Windows.Forms.Label
        Me.lblCopilot = New System.Windows.Forms.Label
        Me.grpTipoTrans = New System.Windows.Forms.GroupBox
        Me.rbuPrivate = New System.Windows.Forms.RadioButton
        Me.rbuPriority = New System.Windows.Forms.RadioButton
        Me.rbuFree = New System.Windows.Forms.RadioButton
        Me.lblRadio = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblhelpCVC3 = New System.Windows.Forms.LinkLabel
        Me.lblhelpCVC2 = New System.Windows.Forms.LinkLabel
        Me.lblhelpCVC1 = New System.Windows.Forms.LinkLabel
        Me.btnPredeterminar0 = New System.Windows.Forms.Button
        Me.btnPredeterminar3 = New System.Windows.Forms.Button
        Me.btnPredeterminar2 = New System.Windows.Forms.Button
        Me.btnPredeterminar1 = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblCVC3 = New System.Windows.Forms.Label
        Me.lblCVC2 = New System.Windows.Forms.Label
        Me.lblCVC1 = New System.Windows.Forms.Label
        Me.LblWarning = New System.Windows.Forms.Label
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.lblrecentCVC = New System.Windows.Forms.Label
        Me.linkDFU = New System.Windows.Forms.LinkLabel
        CType(Me.LogoPelvevo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelBotones.SuspendLayout()
        Me.panelAparear.SuspendLayout()
        Me.panelBarras.SuspendLayout()
        CType(Me.pic_lock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_unlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barTotal_gain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barMIC_GAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barSIDETONE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barVolumen_HF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barVox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barVolumen_PELVEVO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barVolumen_Tono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.barSonidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelComunicacion.SuspendLayout()
        Me.GrupoPC.SuspendLayout()
        Me.grpTipoTrans.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LogoPelvevo
        '
        Me.LogoPelvevo.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.LogoPelvevo, "LogoPelvevo")
        Me.LogoPelvevo.Name = "LogoPelvevo"
        Me.LogoPelvevo.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.CausesValidation = False
        Me.Label1.Name = "Label1"
        '
        'lblVersion
        '
        resources.ApplyResources(Me.lblVersion, "lblVersion")
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.CausesValidation = False
        Me.lblVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.lblVersion.Name = "lblVersion"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.CausesValidation = False
        Me.Label8.Name = "Label8"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.CausesValidation = False
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'BatLevel
        '
        resources.ApplyResources(Me.BatLevel, "BatLevel")
        Me.BatLevel.Maximum = 42
        Me.BatLevel.Name = "BatLevel"
        Me.BatLevel.Step = 4
        '
        'txtPIN
        '
        Me.txtPIN.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtPIN, "txtPIN")
        Me.txtPIN.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtPIN.Name = "txtPIN"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.CausesValidation = False
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Name = "Label15"
        '
        'panelBotones
        '
        Me.panelBotones.BackColor = System.Drawing.Color.LightGray
        Me.panelBotones.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelBotones.Controls.Add(Me.btnSet)
        Me.panelBotones.Controls.Add(Me.btnRead)
        Me.panelBotones.Controls.Add(Me.btnExit)
        Me.panelBotones.Controls.Add(Me.btnConectar)
        Me.panelBotones.Controls.Add(Me.btnDescon)
        resources.ApplyResources(Me.panelBotones, "panelBotones")
        Me.panelBotones.Name = "panelBotones"
        '
        'btnSet
        '
        Me.btnSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.btnSet, "btnSet")
        Me.btnSet.ForeColor = System.Drawing.Color.Black
        Me.btnSet.Name = "btnSet"
        Me.btnSet.UseVisualStyleBackColor = False
        '
        'btnRead
        '
        Me.btnRead.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.btnRead, "btnRead")
        Me.btnRead.ForeColor = System.Drawing.Color.Black
        Me.btnRead.Name = "btnRead"
        Me.btnRead.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.btnExit, "btnExit")
        Me.btnExit.ForeColor = System.Drawing.Color.Crimson
        Me.btnExit.Name = "btnExit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnConectar
        '
        Me.btnConectar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.btnConectar, "btnConectar")
        Me.btnConectar.ForeColor = System.Drawing.Color.Black
        Me.btnConectar.Name = "btnConectar"
        Me.btnConectar.UseVisualStyleBackColor = False
        '
        'btnDescon
        '
        Me.btnDescon.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.btnDescon, "btnDescon")
        Me.btnDescon.ForeColor = System.Drawing.Color.Black
        Me.btnDescon.Name = "btnDescon"
        Me.btnDescon.UseVisualStyleBackColor = False
        '
        'panelAparear
        '
        Me.panelAparear.BackColor = System.Drawing.Color.Transparent
        Me.panelAparear.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelAparear.Controls.Add(Me.Label14)
        Me.panelAparear.Controls.Add(Me.lblBTRadio)
        Me.panelAparear.Controls.Add(Me.Label20)
        Me.panelAparear.Controls.Add(Me.lblpilcop)
        Me.panelAparear.Controls.Add(Me.Label21)
        Me.panelAparear.Controls.Add(Me.txtNap_R)
        Me.panelAparear.Controls.Add(Me.txtUap_R)
        Me.panelAparear.Controls.Add(Me.txtUap_P)
        Me.panelAparear.Controls.Add(Me.Label15)
        Me.panelAparear.Controls.Add(Me.txtLap_P)
        Me.panelAparear.Controls.Add(Me.txtNap_P)
        Me.panelAparear.Controls.Add(Me.txtLap_R)
        Me.panelAparear.Controls.Add(Me.Label6)
        Me.panelAparear.Controls.Add(Me.txtPIN)
        resources.ApplyResources(Me.panelAparear, "panelAparear")
        Me.panelAparear.Name = "panelAparear"
        Me.panelAparear.TabStop = True
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.CausesValidation = False
        Me.Label14.Name = "Label14"
        '
        'lblBTRadio
        '
        Me.lblBTRadio.BackColor = System.Drawing.Color.Transparent
        Me.lblBTRadio.CausesValidation = False
        resources.ApplyResources(Me.lblBTRadio, "lblBTRadio")
        Me.lblBTRadio.Name = "lblBTRadio"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.CausesValidation = False
        Me.Label20.Name = "Label20"
        '
        'lblpilcop
        '
        Me.lblpilcop.BackColor = System.Drawing.Color.Transparent
        Me.lblpilcop.CausesValidation = False
        resources.ApplyResources(Me.lblpilcop, "lblpilcop")
        Me.lblpilcop.Name = "lblpilcop"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.CausesValidation = False
        Me.Label21.Name = "Label21"
        '
        'txtNap_R
        '
        Me.txtNap_R.BackColor = System.Drawing.Color.Silver
        Me.txtNap_R.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtNap_R, "txtNap_R")
        Me.txtNap_R.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtNap_R.Name = "txtNap_R"
        '
        'txtUap_R
        '
        Me.txtUap_R.BackColor = System.Drawing.Color.Silver
        Me.txtUap_R.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtUap_R, "txtUap_R")
        Me.txtUap_R.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtUap_R.Name = "txtUap_R"
        '
        'txtUap_P
        '
        Me.txtUap_P.BackColor = System.Drawing.Color.Silver
        Me.txtUap_P.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtUap_P, "txtUap_P")
        Me.txtUap_P.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtUap_P.Name = "txtUap_P"
        '
        'txtLap_P
        '
        Me.txtLap_P.BackColor = System.Drawing.Color.Silver
        Me.txtLap_P.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtLap_P, "txtLap_P")
        Me.txtLap_P.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtLap_P.Name = "txtLap_P"
        '
        'txtNap_P
        '
        Me.txtNap_P.BackColor = System.Drawing.Color.Silver
        Me.txtNap_P.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtNap_P, "txtNap_P")
        Me.txtNap_P.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtNap_P.Name = "txtNap_P"
        '
        'txtLap_R
        '
        Me.txtLap_R.BackColor = System.Drawing.Color.Silver
        Me.txtLap_R.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtLap_R, "txtLap_R")
        Me.txtLap_R.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtLap_R.Name = "txtLap_R"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.CausesValidation = False
        Me.Label6.Name = "Label6"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.CausesValidation = False
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label23.Name = "Label23"
        '
        'panelBarras
        '
        Me.panelBarras.BackColor = System.Drawing.Color.Transparent
        Me.panelBarras.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelBarras.Controls.Add(Me.lblchange_SONIDOS)
        Me.panelBarras.Controls.Add(Me.lblchange_Total_Gain)
        Me.panelBarras.Controls.Add(Me.lblchange_Mic_Gain)
        Me.panelBarras.Controls.Add(Me.lblchange_Vol_HF)
        Me.panelBarras.Controls.Add(Me.lblchange_Vol_VOX)
        Me.panelBarras.Controls.Add(Me.lblchange_Vol_Tono)
        Me.panelBarras.Controls.Add(Me.lblchange_SIDETONE)
        Me.panelBarras.Controls.Add(Me.lblchange_Volumen_PELVEVO)
        Me.panelBarras.Controls.Add(Me.pic_lock)
        Me.panelBarras.Controls.Add(Me.pic_unlock)
        Me.panelBarras.Controls.Add(Me.Val_Total_Gain)
        Me.panelBarras.Controls.Add(Me.barTotal_gain)
        Me.panelBarras.Controls.Add(Me.LblTotal_gain)
        Me.panelBarras.Controls.Add(Me.Val_Mic_Gain)
        Me.panelBarras.Controls.Add(Me.barMIC_GAIN)
        Me.panelBarras.Controls.Add(Me.LblMIC_gain)
        Me.panelBarras.Controls.Add(Me.Val_SIDETONE)
        Me.panelBarras.Controls.Add(Me.barSIDETONE)
        Me.panelBarras.Controls.Add(Me.LblSIDETONE)
        Me.panelBarras.Controls.Add(Me.Val_vol_HF)
        Me.panelBarras.Controls.Add(Me.Val_Vol_VOX)
        Me.panelBarras.Controls.Add(Me.Val_Vol_PELVEVO)
        Me.panelBarras.Controls.Add(Me.Val_Vol_Tono)
        Me.panelBarras.Controls.Add(Me.barVolumen_HF)
        Me.panelBarras.Controls.Add(Me.barVox)
        Me.panelBarras.Controls.Add(Me.barVolumen_PELVEVO)
        Me.panelBarras.Controls.Add(Me.barVolumen_Tono)
        Me.panelBarras.Controls.Add(Me.lblVolumen_Tono)
        Me.panelBarras.Controls.Add(Me.lblVolumen_PELVEVO)
        Me.panelBarras.Controls.Add(Me.lblVox)
        Me.panelBarras.Controls.Add(Me.lblvolumen_HF)
        Me.panelBarras.Controls.Add(Me.Val_Sonidos)
        Me.panelBarras.Controls.Add(Me.barSonidos)
        Me.panelBarras.Controls.Add(Me.lblSonidos)
        Me.panelBarras.Controls.Add(Me.ShapeContainer1)
        resources.ApplyResources(Me.panelBarras, "panelBarras")
        Me.panelBarras.Name = "panelBarras"
        Me.panelBarras.TabStop = True
        '
        'lblchange_SONIDOS
        '
        resources.ApplyResources(Me.lblchange_SONIDOS, "lblchange_SONIDOS")
        Me.lblchange_SONIDOS.ForeColor = System.Drawing.Color.Brown
        Me.lblchange_SONIDOS.Name = "lblchange_SONIDOS"
        '
        'lblchange_Total_Gain
        '
        resources.ApplyResources(Me.lblchange_Total_Gain, "lblchange_Total_Gain")
        Me.lblchange_Total_Gain.ForeColor = System.Drawing.Color.Brown
        Me.lblchange_Total_Gain.Name = "lblchange_Total_Gain"
        '
        'lblchange_Mic_Gain
        '
        resources.ApplyResources(Me.lblchange_Mic_Gain, "lblchange_Mic_Gain")
        Me.lblchange_Mic_Gain.ForeColor = System.Drawing.Color.Brown
        Me.lblchange_Mic_Gain.Name = "lblchange_Mic_Gain"
        '
        'lblchange_Vol_HF
        '
        resources.ApplyResources(Me.lblchange_Vol_HF, "lblchange_Vol_HF")
        Me.lblchange_Vol_HF.ForeColor = System.Drawing.Color.Brown
        Me.lblchange_Vol_HF.Name = "lblchange_Vol_HF"
        '
        'lblchange_Vol_VOX
        '
        resources.ApplyResources(Me.lblchange_Vol_VOX, "lblchange_Vol_VOX")
        Me.lblchange_Vol_VOX.ForeColor = System.Drawing.Color.Brown
        Me.lblchange_Vol_VOX.Name = "lblchange_Vol_VOX"
        '
        'lblchange_Vol_Tono
        '
        resources.ApplyResources(Me.lblchange_Vol_Tono, "lblchange_Vol_Tono")
        Me.lblchange_Vol_Tono.ForeColor = System.Drawing.Color.Brown
        Me.lblchange_Vol_Tono.Name = "lblchange_Vol_Tono"
        '
        'lblchange_SIDETONE
        '
        resources.ApplyResources(Me.lblchange_SIDETONE, "lblchange_SIDETONE")
        Me.lblchange_SIDETONE.ForeColor = System.Drawing.Color.Brown
        Me.lblchange_SIDETONE.Name = "lblchange_SIDETONE"
        '
        'lblchange_Volumen_PELVEVO
        '
        resources.ApplyResources(Me.lblchange_Volumen_PELVEVO, "lblchange_Volumen_PELVEVO")
        Me.lblchange_Volumen_PELVEVO.ForeColor = System.Drawing.Color.Brown
        Me.lblchange_Volumen_PELVEVO.Name = "lblchange_Volumen_PELVEVO"
        '
        'pic_lock
        '
        resources.ApplyResources(Me.pic_lock, "pic_lock")
        Me.pic_lock.Image = Global.BluePelvevo3000.My.Resources.Resource.unlock
        Me.pic_lock.Name = "pic_lock"
        Me.pic_lock.TabStop = False
        '
        'pic_unlock
        '
        resources.ApplyResources(Me.pic_unlock, "pic_unlock")
        Me.pic_unlock.Image = Global.BluePelvevo3000.My.Resources.Resource.lock
        Me.pic_unlock.Name = "pic_unlock"
        Me.pic_unlock.TabStop = False
        '
        'Val_Total_Gain
        '
        Me.Val_Total_Gain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Val_Total_Gain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Val_Total_Gain, "Val_Total_Gain")
        Me.Val_Total_Gain.Name = "Val_Total_Gain"
        '
        'barTotal_gain
        '
        resources.ApplyResources(Me.barTotal_gain, "barTotal_gain")
        Me.barTotal_gain.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barTotal_gain.LargeChange = 4
        Me.barTotal_gain.Maximum = 15
        Me.barTotal_gain.Name = "barTotal_gain"
        '
        'LblTotal_gain
        '
        resources.ApplyResources(Me.LblTotal_gain, "LblTotal_gain")
        Me.LblTotal_gain.BackColor = System.Drawing.Color.Transparent
        Me.LblTotal_gain.CausesValidation = False
        Me.LblTotal_gain.Name = "LblTotal_gain"
        '
        'Val_Mic_Gain
        '
        Me.Val_Mic_Gain.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Val_Mic_Gain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Val_Mic_Gain, "Val_Mic_Gain")
        Me.Val_Mic_Gain.Name = "Val_Mic_Gain"
        '
        'barMIC_GAIN
        '
        resources.ApplyResources(Me.barMIC_GAIN, "barMIC_GAIN")
        Me.barMIC_GAIN.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barMIC_GAIN.LargeChange = 4
        Me.barMIC_GAIN.Maximum = 22
        Me.barMIC_GAIN.Name = "barMIC_GAIN"
        '
        'LblMIC_gain
        '
        resources.ApplyResources(Me.LblMIC_gain, "LblMIC_gain")
        Me.LblMIC_gain.BackColor = System.Drawing.Color.Transparent
        Me.LblMIC_gain.CausesValidation = False
        Me.LblMIC_gain.Name = "LblMIC_gain"
        '
        'Val_SIDETONE
        '
        Me.Val_SIDETONE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Val_SIDETONE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Val_SIDETONE, "Val_SIDETONE")
        Me.Val_SIDETONE.Name = "Val_SIDETONE"
        '
        'barSIDETONE
        '
        resources.ApplyResources(Me.barSIDETONE, "barSIDETONE")
        Me.barSIDETONE.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barSIDETONE.LargeChange = 4
        Me.barSIDETONE.Maximum = 15
        Me.barSIDETONE.Name = "barSIDETONE"
        '
        'LblSIDETONE
        '
        resources.ApplyResources(Me.LblSIDETONE, "LblSIDETONE")
        Me.LblSIDETONE.BackColor = System.Drawing.Color.Transparent
        Me.LblSIDETONE.CausesValidation = False
        Me.LblSIDETONE.Name = "LblSIDETONE"
        '
        'Val_vol_HF
        '
        Me.Val_vol_HF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Val_vol_HF.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Val_vol_HF, "Val_vol_HF")
        Me.Val_vol_HF.Name = "Val_vol_HF"
        '
        'Val_Vol_VOX
        '
        Me.Val_Vol_VOX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Val_Vol_VOX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Val_Vol_VOX, "Val_Vol_VOX")
        Me.Val_Vol_VOX.Name = "Val_Vol_VOX"
        '
        'Val_Vol_PELVEVO
        '
        Me.Val_Vol_PELVEVO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Val_Vol_PELVEVO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Val_Vol_PELVEVO, "Val_Vol_PELVEVO")
        Me.Val_Vol_PELVEVO.Name = "Val_Vol_PELVEVO"
        '
        'Val_Vol_Tono
        '
        Me.Val_Vol_Tono.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Val_Vol_Tono.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Val_Vol_Tono, "Val_Vol_Tono")
        Me.Val_Vol_Tono.Name = "Val_Vol_Tono"
        '
        'barVolumen_HF
        '
        resources.ApplyResources(Me.barVolumen_HF, "barVolumen_HF")
        Me.barVolumen_HF.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barVolumen_HF.LargeChange = 4
        Me.barVolumen_HF.Maximum = 15
        Me.barVolumen_HF.Name = "barVolumen_HF"
        '
        'barVox
        '
        resources.ApplyResources(Me.barVox, "barVox")
        Me.barVox.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barVox.LargeChange = 4
        Me.barVox.Maximum = 15
        Me.barVox.Name = "barVox"
        '
        'barVolumen_PELVEVO
        '
        resources.ApplyResources(Me.barVolumen_PELVEVO, "barVolumen_PELVEVO")
        Me.barVolumen_PELVEVO.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barVolumen_PELVEVO.LargeChange = 4
        Me.barVolumen_PELVEVO.Maximum = 15
        Me.barVolumen_PELVEVO.Name = "barVolumen_PELVEVO"
        '
        'barVolumen_Tono
        '
        resources.ApplyResources(Me.barVolumen_Tono, "barVolumen_Tono")
        Me.barVolumen_Tono.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barVolumen_Tono.LargeChange = 4
        Me.barVolumen_Tono.Maximum = 11
        Me.barVolumen_Tono.Name = "barVolumen_Tono"
        '
        'lblVolumen_Tono
        '
        resources.ApplyResources(Me.lblVolumen_Tono, "lblVolumen_Tono")
        Me.lblVolumen_Tono.BackColor = System.Drawing.Color.Transparent
        Me.lblVolumen_Tono.CausesValidation = False
        Me.lblVolumen_Tono.Name = "lblVolumen_Tono"
        Me.lblVolumen_Tono.UseMnemonic = False
        '
        'lblVolumen_PELVEVO
        '
        resources.ApplyResources(Me.lblVolumen_PELVEVO, "lblVolumen_PELVEVO")
        Me.lblVolumen_PELVEVO.BackColor = System.Drawing.Color.Transparent
        Me.lblVolumen_PELVEVO.CausesValidation = False
        Me.lblVolumen_PELVEVO.Name = "lblVolumen_PELVEVO"
        '
        'lblVox
        '
        resources.ApplyResources(Me.lblVox, "lblVox")
        Me.lblVox.BackColor = System.Drawing.Color.Transparent
        Me.lblVox.CausesValidation = False
        Me.lblVox.Name = "lblVox"
        '
        'lblvolumen_HF
        '
        resources.ApplyResources(Me.lblvolumen_HF, "lblvolumen_HF")
        Me.lblvolumen_HF.BackColor = System.Drawing.Color.Transparent
        Me.lblvolumen_HF.CausesValidation = False
        Me.lblvolumen_HF.Name = "lblvolumen_HF"
        '
        'Val_Sonidos
        '
        Me.Val_Sonidos.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Val_Sonidos.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.Val_Sonidos, "Val_Sonidos")
        Me.Val_Sonidos.Name = "Val_Sonidos"
        '
        'barSonidos
        '
        resources.ApplyResources(Me.barSonidos, "barSonidos")
        Me.barSonidos.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.barSonidos.LargeChange = 4
        Me.barSonidos.Maximum = 15
        Me.barSonidos.Name = "barSonidos"
        '
        'lblSonidos
        '
        resources.ApplyResources(Me.lblSonidos, "lblSonidos")
        Me.lblSonidos.BackColor = System.Drawing.Color.Transparent
        Me.lblSonidos.CausesValidation = False
        Me.lblSonidos.Name = "lblSonidos"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape3
        '
        resources.ApplyResources(Me.LineShape3, "LineShape3")
        Me.LineShape3.Name = "LineShape3"
        '
        'LineShape2
        '
        resources.ApplyResources(Me.LineShape2, "LineShape2")
        Me.LineShape2.Name = "LineShape2"
        '
        'LineShape1
        '
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        Me.LineShape1.Name = "LineShape1"
        '
        'txtUAP
        '
        Me.txtUAP.BackColor = System.Drawing.Color.Silver
        Me.txtUAP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtUAP, "txtUAP")
        Me.txtUAP.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtUAP.Name = "txtUAP"
        '
        'txtNAP
        '
        Me.txtNAP.BackColor = System.Drawing.Color.Silver
        Me.txtNAP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtNAP, "txtNAP")
        Me.txtNAP.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtNAP.Name = "txtNAP"
        '
        'txtLAP
        '
        Me.txtLAP.BackColor = System.Drawing.Color.Silver
        Me.txtLAP.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        resources.ApplyResources(Me.txtLAP, "txtLAP")
        Me.txtLAP.ForeColor = System.Drawing.SystemColors.Highlight
        Me.txtLAP.Name = "txtLAP"
        '
        'panelComunicacion
        '
        Me.panelComunicacion.BackColor = System.Drawing.Color.Transparent
        Me.panelComunicacion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelComunicacion.Controls.Add(Me.LblBatt)
        Me.panelComunicacion.Controls.Add(Me.GrupoPC)
        Me.panelComunicacion.Controls.Add(Me.grpTipoTrans)
        Me.panelComunicacion.Controls.Add(Me.lblRadio)
        Me.panelComunicacion.Controls.Add(Me.BatLevel)
        Me.panelComunicacion.Controls.Add(Me.Label11)
        resources.ApplyResources(Me.panelComunicacion, "panelComunicacion")
        Me.panelComunicacion.Name = "panelComunicacion"
        Me.panelComunicacion.TabStop = True
        '
        'LblBatt
        '
        Me.LblBatt.BackColor = System.Drawing.Color.Transparent
        Me.LblBatt.CausesValidation = False
        resources.ApplyResources(Me.LblBatt, "LblBatt")
        Me.LblBatt.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.LblBatt.Name = "LblBatt"
        '
        'GrupoPC
        '
        Me.GrupoPC.Controls.Add(Me.lblPilot)
        Me.GrupoPC.Controls.Add(Me.lblCopilot)
        Me.GrupoPC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.GrupoPC, "GrupoPC")
        Me.GrupoPC.Name = "GrupoPC"
        Me.GrupoPC.TabStop = False
        '
        'lblPilot
        '
        Me.lblPilot.BackColor = System.Drawing.Color.LightGray
        Me.lblPilot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblPilot, "lblPilot")
        Me.lblPilot.Name = "lblPilot"
        '
        'lblCopilot
        '
        Me.lblCopilot.AllowDrop = True
        Me.lblCopilot.BackColor = System.Drawing.Color.SlateGray
        Me.lblCopilot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblCopilot, "lblCopilot")
        Me.lblCopilot.Name = "lblCopilot"
        '
        'grpTipoTrans
        '
        Me.grpTipoTrans.BackColor = System.Drawing.Color.Transparent
        Me.grpTipoTrans.Controls.Add(Me.rbuPrivate)
        Me.grpTipoTrans.Controls.Add(Me.rbuPriority)
        Me.grpTipoTrans.Controls.Add(Me.rbuFree)
        resources.ApplyResources(Me.grpTipoTrans, "grpTipoTrans")
        Me.grpTipoTrans.Name = "grpTipoTrans"
        Me.grpTipoTrans.TabStop = False
        '
        'rbuPrivate
        '
        Me.rbuPrivate.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rbuPrivate, "rbuPrivate")
        Me.rbuPrivate.Name = "rbuPrivate"
        Me.rbuPrivate.UseVisualStyleBackColor = False
        '
        'rbuPriority
        '
        Me.rbuPriority.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.rbuPriority, "rbuPriority")
        Me.rbuPriority.Name = "rbuPriority"
        Me.rbuPriority.UseVisualStyleBackColor = False
        '
        'rbuFree
        '
        Me.rbuFree.BackColor = System.Drawing.Color.Transparent
        Me.rbuFree.Checked = True
        resources.ApplyResources(Me.rbuFree, "rbuFree")
        Me.rbuFree.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbuFree.Name = "rbuFree"
        Me.rbuFree.TabStop = True
        Me.rbuFree.UseVisualStyleBackColor = False
        '
        'lblRadio
        '
        Me.lblRadio.BackColor = System.Drawing.Color.SlateGray
        Me.lblRadio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblRadio, "lblRadio")
        Me.lblRadio.Name = "lblRadio"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.CausesValidation = False
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label7.Name = "Label7"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.CausesValidation = False
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label5.Name = "Label5"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.CausesValidation = False
        Me.Label9.Name = "Label9"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.CausesValidation = False
        Me.Label12.Name = "Label12"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.CausesValidation = False
        Me.Label13.Name = "Label13"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.CausesValidation = False
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.RoyalBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblhelpCVC3)
        Me.Panel1.Controls.Add(Me.lblhelpCVC2)
        Me.Panel1.Controls.Add(Me.lblhelpCVC1)
        Me.Panel1.Controls.Add(Me.btnPredeterminar0)
        Me.Panel1.Controls.Add(Me.btnPredeterminar3)
        Me.Panel1.Controls.Add(Me.btnPredeterminar2)
        Me.Panel1.Controls.Add(Me.btnPredeterminar1)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.lblCVC3)
        Me.Panel1.Controls.Add(Me.lblCVC2)
        Me.Panel1.Controls.Add(Me.lblCVC1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'lblhelpCVC3
        '
        resources.ApplyResources(Me.lblhelpCVC3, "lblhelpCVC3")
        Me.lblhelpCVC3.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblhelpCVC3.LinkColor = System.Drawing.Color.Turquoise
        Me.lblhelpCVC3.Name = "lblhelpCVC3"
        Me.lblhelpCVC3.TabStop = True
        '
        'lblhelpCVC2
        '
        resources.ApplyResources(Me.lblhelpCVC2, "lblhelpCVC2")
        Me.lblhelpCVC2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblhelpCVC2.LinkColor = System.Drawing.Color.Turquoise
        Me.lblhelpCVC2.Name = "lblhelpCVC2"
        Me.lblhelpCVC2.TabStop = True
        '
        'lblhelpCVC1
        '
        resources.ApplyResources(Me.lblhelpCVC1, "lblhelpCVC1")
        Me.lblhelpCVC1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lblhelpCVC1.LinkColor = System.Drawing.Color.Turquoise
        Me.lblhelpCVC1.Name = "lblhelpCVC1"
        Me.lblhelpCVC1.TabStop = True
        '
        'btnPredeterminar0
        '
        Me.btnPredeterminar0.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.btnPredeterminar0, "btnPredeterminar0")
        Me.btnPredeterminar0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPredeterminar0.Name = "btnPredeterminar0"
        Me.btnPredeterminar0.UseVisualStyleBackColor = False
        '
        'btnPredeterminar3
        '
        Me.btnPredeterminar3.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.btnPredeterminar3, "btnPredeterminar3")
        Me.btnPredeterminar3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPredeterminar3.Name = "btnPredeterminar3"
        Me.btnPredeterminar3.UseVisualStyleBackColor = False
        '
        'btnPredeterminar2
        '
        Me.btnPredeterminar2.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.btnPredeterminar2, "btnPredeterminar2")
        Me.btnPredeterminar2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPredeterminar2.Name = "btnPredeterminar2"
        Me.btnPredeterminar2.UseVisualStyleBackColor = False
        '
        'btnPredeterminar1
        '
        Me.btnPredeterminar1.BackColor = System.Drawing.Color.LightGray
        resources.ApplyResources(Me.btnPredeterminar1, "btnPredeterminar1")
        Me.btnPredeterminar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPredeterminar1.Name = "btnPredeterminar1"
        Me.btnPredeterminar1.UseVisualStyleBackColor = False
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.CausesValidation = False
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label22.Name = "Label22"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.CausesValidation = False
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.Label19.Name = "Label19"
        '
        'lblCVC3
        '
        Me.lblCVC3.BackColor = System.Drawing.Color.LightGray
        Me.lblCVC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblCVC3, "lblCVC3")
        Me.lblCVC3.Name = "lblCVC3"
        '
        'lblCVC2
        '
        Me.lblCVC2.BackColor = System.Drawing.Color.LightGray
        Me.lblCVC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblCVC2, "lblCVC2")
        Me.lblCVC2.Name = "lblCVC2"
        '
        'lblCVC1
        '
        Me.lblCVC1.BackColor = System.Drawing.Color.LightGray
        Me.lblCVC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.lblCVC1, "lblCVC1")
        Me.lblCVC1.Name = "lblCVC1"
        '
        'LblWarning
        '
        resources.ApplyResources(Me.LblWarning, "LblWarning")
        Me.LblWarning.BackColor = System.Drawing.Color.Transparent
        Me.LblWarning.CausesValidation = False
        Me.LblWarning.ForeColor = System.Drawing.Color.DarkRed
        Me.LblWarning.Name = "LblWarning"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.AllowNavigation = False
        Me.WebBrowser1.AllowWebBrowserDrop = False
        resources.ApplyResources(Me.WebBrowser1, "WebBrowser1")
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.TabStop = False
        Me.WebBrowser1.Url = New Uri("http://www.vendor.example/DFU/version.html", System.UriKind.Absolute)
        '
        'lblrecentCVC
        '
        resources.ApplyResources(Me.lblrecentCVC, "lblrecentCVC")
        Me.lblrecentCVC.BackColor = System.Drawing.Color.Transparent
        Me.lblrecentCVC.CausesValidation = False
        Me.lblrecentCVC.ForeColor = System.Drawing.Color.Maroon
        Me.lblrecentCVC.Name = "lblrecentCVC"
        '
        'linkDFU
        '
        resources.ApplyResources(Me.linkDFU, "linkDFU")
        Me.linkDFU.Name = "linkDFU"
        Me.linkDFU.TabStop = True
        '
        'frmBNConfig
        '
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Controls.Add(Me.linkDFU)
        Me.Controls.Add(Me.lblrecentCVC)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.LblWarning)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.panelComunicacion)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUAP)
        Me.Controls.Add(Me.txtNAP)
        Me.Controls.Add(Me.txtLAP)
        Me.Controls.Add(Me.panelBarras)
        Me.Controls.Add(Me.panelAparear)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.LogoPelvevo)
        Me.Controls.Add(Me.panelBotones)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label23)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmBNConfig"
        CType(Me.LogoPelvevo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelBotones.ResumeLayout(False)
        Me.panelAparear.ResumeLayout(False)
        Me.panelAparear.PerformLayout()
        Me.panelBarras.ResumeLayout(False)
        Me.panelBarras.PerformLayout()
        CType(Me.pic_lock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_unlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barTotal_gain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barMIC_GAIN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barSIDETONE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barVolumen_HF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barVox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barVolumen_PELVEVO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barVolumen_Tono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.barSonidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelComunicacion.ResumeLayout(False)
        Me.panelComunicacion.PerformLayout()
        Me.GrupoPC.ResumeLayout(False)
        Me.grpTipoTrans.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
