' Connects the form to a device over USB through TestEngine, reads its persistent-store keys into
' text boxes and track bars, and writes edited values back. All methods share the fields
' TEHandler, Resultado, Data, Leng and DataCVC: each read call sets Resultado and fills Data, and
' helpers such as CalcYLeeAddress then consume that buffer, so a helper must run right after the
' read it depends on. Connecting opens the engine and then calls btnRead_Click, while
' disconnecting closes it and resets every control. LeerTipoModulo picks a radio or BN layout from
' a PIO bit, and for BN compares three CVC keys against up to three XML files to mark the active
' one.
#Region "Imports"

#End Region

Partial Public Class frmBNConfig
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

    ' *** FRMBNCONFIG.VB
    ' Código de comunicación de la pantalla de configuración

#End Region

#Region "Declara del Formulario"

    ''' <summary>
    ''' Runs once when the form loads and fixes the working folders from the current directory at
    ''' that moment. Each path ends in a backslash, so callers can append a file name directly.
    ''' </summary>
    Private Sub frmBNConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'guarda las carpetas de archivos 
        PS_Keys.Dir_DFU_files = System.IO.Directory.GetCurrentDirectory() & "\Programacion DFU\"
        PS_Keys.Dir_Claves = System.IO.Directory.GetCurrentDirectory() & "\Programacion DFU\Claves\"
        PS_Keys.Dir_Archivos = System.IO.Directory.GetCurrentDirectory() & "\Programacion DFU\Archivos_Finales\"
        PS_Keys.Dir_Test = System.IO.Directory.GetCurrentDirectory() & "\Programacion DFU\Archivos_Test\"
        PS_Keys.Dir_DFU_program = System.IO.Directory.GetCurrentDirectory() & "\ejecutable DFU\"

    End Sub

    ''' <summary>
    ''' Runs the disconnect handler before closing, so the engine is closed and the controls are
    ''' reset first.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        btnDescon_Click(Me, e)
        Me.Close()
    End Sub

#End Region

#Region "Funciones"

    ''' <summary>
    ''' Opens the USB test engine, reads the device, and only then swaps Connect for Disconnect and
    ''' enables Read and Set.
    ''' </summary>
    Private Sub btnConectar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConectar.Click

        Me.Cursor = Cursors.WaitCursor
        WebBrowser1.Refresh()
        'START TEST ENGINE
        TEHandler = TestEngine.openTestEngine(transportUSB, Device0, 0, 1000, usbTimeOut)
        If TEHandler = 0 Then
            MsgBox(My.Resources.Resource.MSG_DEVICENOTREADY & " " & Device0)
            ' Jumps past the button changes, so the form stays in its disconnected state; the
            ' label still restores the cursor.
            GoTo Salir_ConectaUSB
        End If

        ' The initial device read runs before the buttons become usable, so the form shows device
        ' values as soon as the connection is made.
        btnRead_Click(Me, e)

        btnConectar.Visible = False
        btnDescon.Visible = True

        btnRead.Enabled = True
        btnSet.Enabled = True
Salir_ConectaUSB:



        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Closes the engine and returns the form to the state it had before connecting.
    ''' </summary>
    Private Sub btnDescon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDescon.Click
        Me.Cursor = Cursors.WaitCursor

        ' metemos la desconexión usb !!

        TestEngine.closeTestEngine(TEHandler)

        btnConectar.Visible = True
        btnDescon.Visible = False
        btnRead.Enabled = False
        btnSet.Enabled = False

        'BORRAR CONTROLES
        BorrarControles()
        ' The three role labels go back to SlateGray. EscribirTipoModulo recognises a selection
        ' only by Gold, so after this none of them counts as chosen.
        BatLevel.Value = 0
        lblPilot.BackColor = Color.SlateGray
        lblCopilot.BackColor = Color.SlateGray
        lblRadio.BackColor = Color.SlateGray
        lblCVC1.BackColor = Color.SlateGray
        lblCVC2.BackColor = Color.SlateGray
        lblCVC3.BackColor = Color.SlateGray
        lblCVC1.Enabled = False
        lblCVC2.Enabled = False
        lblCVC3.Enabled = False
        btnPredeterminar1.Enabled = False
        btnPredeterminar2.Enabled = False
        btnPredeterminar3.Enabled = False
        panelComunicacion.Enabled = False
        panelAparear.Enabled = False
        grpTipoTrans.Enabled = False
        panelBarras.Enabled = False
        LblWarning.Visible = False
        LblBatt.Text = "%"


        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Maps a key constant to the display text used in the read and write failure messages. Three
    ''' firmware-related keys share one label, and any key not listed gives "NO VALOR".
    ''' </summary>
    Private Function PSKeyEnLetra(ByVal PSKey As Integer) As String


        Select Case PSKey
            Case PSKEY_BDADDR
                Return "BT. ADDRESS"
            Case PSKEY_FIXED_PIN
                Return "MOVIL PIN"
            Case PS_KEY_PIN_PAIRING
                Return "PS_KEY_PIN_PAIRING"
            Case PSKEY_ANA_FTRIM
                Return "FREC. TRIM"
            Case PS_KEY_MODULO
                Return "MODULE KIND"
            Case PS_KEY_TRANS
                Return "COM. MODE"
            Case ESTADO_BATERIA
                Return "BATTERY STATE"
            Case PS_KEY_REMOTO_ADDR
                Return "REMOTE ADDRESS"
            Case PS_KEY_RADIO_ADDR
                Return "RADIO ADDRESS"
            Case PS_LAST_AG_USED_0
                Return "MOBILE ADDRESS 0"
            Case PS_LAST_AG_USED_1
                Return "MOBILE ADDRESS 1"
            Case PS_LAST_AG_USED_2
                Return "MOBILE ADDRESS 2"
            Case PS_LAST_AG_USED_3
                Return "MOBILE ADDRESS 3"
            Case PS_LAST_AG_USED_4
                Return "MOBILE ADDRESS 4"
            Case PS_LAST_AG_ORDER
                Return "MOBILE ORDER"
            Case PS_KEY_VOLUMEN_PELVEVO
                Return "VOLUME PELVEVO"
            Case PS_KEY_VOLUMEN_TONO
                Return "VOLUME TONE"
            Case PS_KEY_VOLUMEN_HF
                Return "VOLUME HF"
            Case PS_KEY_VOX
                Return "VOX LEVEL(PC)/SOUND VOLUME(RL)"
            Case PS_KEY_SIDETONE
                Return "SIDETONE LEVEL"
            Case PS_KEY_MIC_GAIN
                Return "MIC GAIN"
            Case PS_KEY_TOTAL_GAIN
                Return "TOTAL GAIN"
            Case PSKEY_MOD_MANUF0, PSKEY_MOD_MANUF1, PS_KEY_FIRMWARE
                Return "FIRM. VERSION"
            Case PS_KEY_CVC_LICENSE
                Return "CVC LICENSE"
            Case PS_KEY_CVC_9
                Return "CVC CONFIG1"
            Case PS_KEY_CVC_10
                Return "CVC CONFIG2"
            Case PS_KEY_CVC_11
                Return "CVC CONFIG3"
            Case Else
                Return "NO VALOR"
        End Select

    End Function

    ''' <summary>
    ''' Reads up to 20 words of a pairing key into Data and fills one set of address boxes from that
    ''' buffer. PS_KEY_REMOTO_ADDR goes to the _P boxes and every other key goes to the _R boxes.
    ''' </summary>
    Private Sub LeerApareo(ByVal Valor As Int16, ByVal Quien As Apareo)
        panelAparear.Enabled = True


        ' Sets Resultado, Leng and Data, which CalcYLeeAddress reads on the next line. No other
        ' read may run between the two calls.
        Resultado = TestEngine.psReadUsrValue(TEHandler, CType(Valor, UShort), 20, Leng, Data)
        If Valor = PS_KEY_REMOTO_ADDR Then
            CalcYLeeAddress(txtLap_P, txtUap_P, txtNap_P)
        Else
            CalcYLeeAddress(txtLap_R, txtUap_R, txtNap_R)
        End If


    End Sub

    'borra los textbox
    Private Sub BorrarControles()

        ' Recorre el formulario para los textbox principales
        Dim CurrentControl As Control

        ' Me.Controls holds only the direct children of the form. Text boxes inside panelAparear
        ' and panelBarras therefore need the two loops below, and text boxes in any other
        ' container are not cleared.
        For Each CurrentControl In Me.Controls
            If TypeOf CurrentControl Is TextBox Then
                CurrentControl.Text = ""
            End If
        Next

        ' Recorre el panelAparear para los textbox
        For Each CurrentControl In panelAparear.Controls
            If TypeOf CurrentControl Is TextBox Then
                CurrentControl.Text = ""
            End If
        Next

        ' Recorre el panelBarras para los textbox
        For Each CurrentControl In panelBarras.Controls
            If TypeOf CurrentControl Is TextBox Then
                CurrentControl.Text = ""
            End If
        Next

    End Sub


    ''' <summary>
    ''' Builds the three address fields from the buffer left by the last read, so it must be called
    ''' right after a psReadUsrValue that set Resultado and Data.
    ''' </summary>
    Private Sub CalcYLeeAddress(ByRef Lap As TextBox, ByRef Uap As TextBox, ByRef Nap As TextBox)

        If Resultado = 1 Then

            ' Lap = LAP
            Lap.Text = Hex(65536 * Data(0) + Data(1))
            Lap.Text = Lap.Text.Trim.PadLeft(6, "0")
            'Uap = UAP
            Uap.Text = Hex(Data(2))
            Uap.Text = Uap.Text.Trim.PadLeft(2, "0")
            'Nap = NAP
            Nap.Text = Hex(Data(3))
            ' NAP is padded to four digits, so Data(3)=&H1D shows as "001D". UAP is padded to two
            ' digits, so &H5 shows as "05".
            Nap.Text = Nap.Text.Trim.PadLeft(4, "0")

        Else

            ' On a failed read, all three boxes are cleared rather than left with stale values.
            Lap.Text = ""
            Uap.Text = ""
            Nap.Text = ""

        End If

        ' Clears the Modified flags so the freshly loaded values count as unedited, including when
        ' the boxes were cleared.
        Lap.Modified = False
        Uap.Modified = False
        Nap.Modified = False

    End Sub

    ''' <summary>
    ''' Reads one key, up to 10 words, and puts its first word on a track bar. It also keeps a copy
    ''' of the value in the valor_ field that matches the key.
    ''' </summary>
    Private Sub LeerValor(ByVal Valor As Integer, ByRef Barra As TrackBar)

        panelBarras.Enabled = True


        Resultado = TestEngine.psReadUsrValue(TEHandler, CType(Valor, UShort), 10, Leng, Data)
        If Resultado = 1 Then
            ' TrackBar.Value throws if the value is outside Minimum..Maximum, so an out-of-range
            ' value only raises a message and leaves the bar and the stored value unchanged.
            If Data(0) <= Barra.Maximum And Data(0) >= Barra.Minimum Then
                ' Only the keys listed here update a stored valor_ field. Any other key just moves
                ' the bar.
                Select Case Valor
                    Case PS_KEY_VOLUMEN_TONO
                        valor_vol_tono = Data(0)
                    Case PS_KEY_VOLUMEN_HF
                        valor_HF = Data(0)
                    Case PS_KEY_VOLUMEN_PELVEVO
                        valor_vol_pelvevo = Data(0)
                    Case PS_KEY_SIDETONE
                        valor_sidetone = Data(0)
                    Case PS_KEY_MIC_GAIN
                        valor_MIC = Data(0)
                    Case PS_KEY_VOX
                        valor_VOX = Data(0)
                    Case PS_KEY_TOTAL_GAIN
                        valor_TOTAL = Data(0)

                End Select
                Barra.Value = Data(0)

            Else
                MsgBox(PSKeyEnLetra(Valor) & My.Resources.Resource.MSG_OUT)
            End If
        Else
            ' A failed read puts the bar at 0 before the message appears.
            Barra.Value = 0

            MsgBox(My.Resources.Resource.MSG_READFAIL & PSKeyEnLetra(Valor))
        End If

    End Sub
    ''' <summary>
    ''' Reads a CVC key of up to 60 words into DataCVC and turns it into a hex text in cvc_pskey,
    ''' which the caller compares with XML values.
    ''' </summary>
    Private Sub LeerValorCVC(ByVal Valor As Int32)

        Resultado = TestEngine.psReadUsrValue(TEHandler, CType(Valor, UShort), 60, Leng, DataCVC)
        cvc_pskey = ""
        If Resultado = 1 Then

            For Index As Int32 = 0 To Leng - 1
                ' Each word becomes four hex digits with a space before it, so there is a leading
                ' space. For example, words &H1 and &HAB with Leng=2 give " 0001 00AB", and
                ' callers remove the space with LTrim.
                cvc_pskey = cvc_pskey & " " & (Hex(DataCVC(Index)).Trim).PadLeft(4, "0")
            Next Index
        Else
            ' A failed read leaves the text "0" instead of an empty string.
            cvc_pskey = "0"
        End If
    End Sub
    ''' <summary>
    ''' Writes the bar position as a single word, taken from Data(0), to the given key. Only a
    ''' failure is reported.
    ''' </summary>
    Private Sub EscribirValor(ByVal Valor As Int32, ByRef Barra As TrackBar)

        Data(0) = Barra.Value
        Resultado = TestEngine.psWriteUsrValue(TEHandler, Valor, 1, Data)
        If Resultado <> 1 Then
            MsgBox(My.Resources.Resource.MSG_WRITEFAIL & PSKeyEnLetra(Valor))
        End If

    End Sub


    ''' <summary>
    ''' Reads the device address into the LAP, UAP and NAP fields and shows them as padded hex in
    ''' the main address boxes.
    ''' </summary>
    Private Sub LeerBTAddress()

        Resultado = TestEngine.psReadBdAddr(TEHandler, LAP, UAP, NAP)
        If Resultado = 1 Then

            'comprobacion de modulo nuevo
            If Hex(UAP) = "5B" And Hex(LAP) = "A5A5" And Hex(NAP) = "2" Then
                txtUAP.Text = "00"
                txtLAP.Text = ""
                txtNAP.Text = "1D27"
                MsgBox(My.Resources.Resource.MSG_BTNEW)
                nuevo_dispositivo = 1
            Else

                ' Pads UAP to two digits, LAP to six and NAP to four. For example, NAP=&H2A shows
                ' as "002A".
                txtUAP.Text = Hex(UAP).Trim.PadLeft(2, "0")
                txtLAP.Text = Hex(LAP).Trim.PadLeft(6, "0")
                txtNAP.Text = Hex(NAP).Trim.PadLeft(4, "0")

            End If

        Else
            txtUAP.Text = ""
            txtLAP.Text = ""
            txtNAP.Text = ""
            MsgBox(My.Resources.Resource.MSG_READFAIL & PSKeyEnLetra(PSKEY_BDADDR))
        End If

        ' Clears the Modified flags in every branch, so only later typing by the user marks the
        ' boxes as edited.
        txtUAP.Modified = False
        txtLAP.Modified = False
        txtNAP.Modified = False

    End Sub

    ''' <summary>
    ''' Reads the fixed PIN from the default store and turns each word into one character.
    ''' </summary>
    Private Sub LeerPIN()

        'dispositivo (no movil)
        Resultado = TestEngine.psRead(TEHandler, PSKEY_FIXED_PIN, PS_STORES_DEFAULT, 20, Data, Leng)
        If Resultado = 1 Then
            txtPIN.Text = ""
            ' Each word is used as a character code. For example, Data={49,50,51,52} with Leng=4
            ' gives "1234".
            For I As Int16 = 0 To Leng - 1
                txtPIN.Text = txtPIN.Text & Chr(Data(I))
            Next
        Else
            txtPIN.Text = ""
            MsgBox(My.Resources.Resource.MSG_READFAIL & PSKeyEnLetra(PSKEY_FIXED_PIN))

        End If
        txtPIN.Modified = False


    End Sub

    ''' <summary>
    ''' Writes the PIN back only when the user has edited the box, with one character code per word.
    ''' </summary>
    Private Sub EscribirPIN()

        If txtPIN.Modified = True Then
            Dim Caracter As Char
            Dim I As Int16
            For I = 0 To txtPIN.Text.Length - 1
                Caracter = CChar(Mid(txtPIN.Text, I + 1, 1))
                Data(I) = Asc(Caracter)
            Next
            Resultado = TestEngine.psWrite(TEHandler, PSKEY_FIXED_PIN, PS_STORES_DEFAULT, I, Data)
            If Resultado = 1 Then
                ' Modified is cleared only after a successful write, so a failed write will be
                ' tried again on the next call.
                txtPIN.Modified = False
            Else
                MsgBox(My.Resources.Resource.MSG_WRITEFAIL & PSKeyEnLetra(PSKEY_FIXED_PIN))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reads the PIO state into Data(0) and Data(1) and rearranges the form for either the radio
    ''' layout or the BN layout.
    ''' </summary>
    Private Function LeerTipoModulo() As Integer

        'leemos el estado del modulo y el tipo
        Resultado = TestEngine.bccmdGetPio(TEHandler, Data(0), Data(1))

        If Resultado = 1 Then
            ' A set value-16 bit in Data(1) selects the radio layout; otherwise the module-type
            ' key decides.
            If Data(1) And 16 Then
                ' Modulo RL ===========================================================================
                GrupoPC.Visible = False
                lblRadio.Visible = True
                tipo_dispositivo = TipoModulo.Radio
                grpTipoTrans.Enabled = True
                panelComunicacion.Enabled = True
                grpTipoTrans.Visible = True
                ' Runs the radio label's click handler to select the radio role, then disables the
                ' pilot and copilot choices.
                lblRadio_Click(Me, e)
                lblPilot.Enabled = False
                lblCopilot.Enabled = False

                lblSonidos.Visible = True
                barSonidos.Visible = True
                Val_Sonidos.Visible = True

                'ajuste de menu con volúmenes para RL
                'RADIO MIC GAIN IN RL
                lblVolumen_PELVEVO.Text = "Radio Mic Gain"
                ' The Top values below move the bars so the radio layout has no gaps left by the
                ' hidden controls.
                lblVolumen_PELVEVO.Top = 89
                barVolumen_PELVEVO.Top = 81
                Val_Vol_PELVEVO.Top = 83
                'radio vox
                barVox.Visible = False
                'total gain
                barTotal_gain.Visible = False
                'radio tone
                barVolumen_Tono.Visible = False
                lblVolumen_Tono.Visible = False
                Val_Vol_Tono.Visible = False
                LblTotal_gain.Visible = False
                Val_Total_Gain.Visible = False
                'sidetone
                barSIDETONE.Maximum = 15
                LblSIDETONE.Text = "Radio Volume"
                LblSIDETONE.Top = 125
                barSIDETONE.Top = 117
                Val_SIDETONE.Top = 119
                Val_SIDETONE.Text = "-33 dB"
                'mic gain
                LblMIC_gain.Text = "Sens. Input AUX"
                LblMIC_gain.ForeColor = Color.Red
                LblMIC_gain.Top = 162
                barMIC_GAIN.Top = 156
                Val_Mic_Gain.Top = 154
                ' The mic gain bar is shown disabled and greyed in this layout.
                barMIC_GAIN.Enabled = False
                Val_Mic_Gain.BackColor = Color.DarkGray
                Val_Mic_Gain.ForeColor = Color.Gainsboro

                'vol hf
                lblvolumen_HF.Text = "Auxiliary Volume"
                lblvolumen_HF.Top = 54
                barVolumen_HF.Top = 46
                Val_vol_HF.Top = 47

                lblpilcop.Text = My.Resources.Resource.STR_PILOT
                lblBTRadio.Text = My.Resources.Resource.STR_COPILOT

                'vox
                lblVox.Visible = False
                Val_Vol_VOX.Visible = False

                'labels de cvc activos
                lblCVC1.Visible = False
                lblCVC2.Visible = False
                lblCVC3.Visible = False
                Label22.Visible = False


                LineShape1.Visible = True
                LineShape2.Visible = False
                LineShape3.Visible = False

                pic_lock.Visible = True

            Else
                ' Modulo BN =======================================================================

                Resultado = TestEngine.psReadUsrValue(TEHandler, PS_KEY_MODULO, 20, Leng, Data)
                If Resultado = 1 Then
                    'labels de cvc activos
                    lblCVC1.Visible = True
                    lblCVC2.Visible = True
                    lblCVC3.Visible = True
                    Label22.Visible = True

                    'modulo bt
                    GrupoPC.Visible = True
                    lblRadio.Visible = False
                    lblBTRadio.Text = My.Resources.Resource.STR_RADIO
                    panelComunicacion.Enabled = True
                    grpTipoTrans.Visible = False

                    lblSonidos.Visible = False
                    barSonidos.Visible = False
                    Val_Sonidos.Visible = False

                    barVolumen_Tono.Visible = True
                    lblVolumen_Tono.Visible = True
                    Val_Vol_Tono.Visible = True

                    'visibilidad y nombres de barras
                    'radio tone
                    barVox.Visible = True
                    'pelvevo volume
                    barSIDETONE.Maximum = 15
                    lblVolumen_PELVEVO.Text = "Volume"
                    lblVolumen_PELVEVO.Top = 17
                    barVolumen_PELVEVO.Top = 10
                    Val_Vol_PELVEVO.Top = 12
                    'sidetone
                    LblSIDETONE.Text = "Sidetone"
                    LblSIDETONE.Top = 54
                    barSIDETONE.Top = 46
                    Val_SIDETONE.Top = 47
                    Val_SIDETONE.Text = "-90 dB"
                    'vox
                    lblVox.Text = "VOX"
                    'vol hf
                    lblvolumen_HF.Text = "Volume HF"
                    lblvolumen_HF.Top = 164
                    barVolumen_HF.Top = 156
                    Val_vol_HF.Top = 158
                    'mic gain
                    LblMIC_gain.Text = "Mic Gain"
                    LblMIC_gain.ForeColor = LblTotal_gain.ForeColor
                    LblMIC_gain.Top = 199
                    barMIC_GAIN.Top = 192
                    Val_Mic_Gain.Top = 194
                    LblMIC_gain.Visible = True
                    barMIC_GAIN.Visible = True
                    barMIC_GAIN.Enabled = False
                    Val_Mic_Gain.Visible = True
                    Val_Mic_Gain.BackColor = Color.DarkGray
                    Val_Mic_Gain.ForeColor = Color.Gainsboro
                    'total gain
                    barTotal_gain.Visible = True
                    barTotal_gain.Enabled = False
                    LblTotal_gain.Visible = True
                    Val_Total_Gain.Visible = True
                    Val_Total_Gain.BackColor = Color.DarkGray
                    Val_Total_Gain.ForeColor = Color.Gainsboro

                    LineShape1.Visible = True
                    LineShape2.Visible = True
                    LineShape3.Visible = True
                    pic_lock.Visible = True

                    'grupo visible
                    panelComunicacion.Enabled = True

                    'VOX visible
                    lblVox.Visible = True
                    Val_Vol_VOX.Visible = True

                    ' The raw module byte is stored as the device type. Only the pilot and copilot
                    ' values select a role, and any other value leaves the role labels as they
                    ' were.
                    tipo_dispositivo = Data(0)

                    Select Case Data(0)
                        Case TipoModulo.Piloto
                            lblPilot_Click(Me, e)
                            lblCopilot.Enabled = True
                            lblRadio.Enabled = False
                        Case TipoModulo.Copiloto
                            lblCopilot_Click(Me, e)
                            lblPilot.Enabled = True
                            lblRadio.Enabled = False
                    End Select


                    'comprobar si se cargo un archivo ya
                    ReDim DataCVC(60)
                    LeerValorCVC(PS_KEY_CVC_9)
                    ' LTrim removes the leading space that LeerValorCVC adds, so the text can be
                    ' compared with the XML values.
                    cvc_pskey9 = LTrim(cvc_pskey)
                    LeerValorCVC(PS_KEY_CVC_10)
                    cvc_pskey10 = LTrim(cvc_pskey)
                    LeerValorCVC(PS_KEY_CVC_11)
                    cvc_pskey11 = LTrim(cvc_pskey)

                    ' All three slots start grey. A slot turns Gold only if its XML file matches
                    ' the device.
                    lblCVC1.BackColor = Color.DarkGray
                    lblCVC2.BackColor = Color.DarkGray
                    lblCVC3.BackColor = Color.DarkGray

                    'archivo xml 1
                    Dim NombreFichero As String = System.Environment.CurrentDirectory & "\BN3000_cvc1.xml"
                    Dim aXMLReader As System.Xml.XmlReader = Nothing
                    ' FileSystem.Dir returns an empty string when the file does not exist, which
                    ' disables this slot's label.
                    If (FileSystem.Dir(NombreFichero) <> "") Then
                        aXMLReader = System.Xml.XmlReader.Create(NombreFichero)
                        lblCVC1.Enabled = True
                        'comparar valores con el cvc
                        'ponemos valores para que en caso de presentar algún dato distinto o vacío no salgan seleccionados los iguales
                        cvc_xml_pskey9 = "0"
                        cvc_xml_pskey10 = "0"
                        cvc_xml_pskey11 = "0"
                        leerxmlCVC(aXMLReader)

                        ' The comparison ignores case. When a slot matches, it turns Gold and is
                        ' disabled, and the other two are enabled and greyed.
                        If LCase(cvc_pskey9) = LCase(cvc_xml_pskey9) And LCase(cvc_pskey10) = LCase(cvc_xml_pskey10) And LCase(cvc_pskey11) = LCase(cvc_xml_pskey11) Then
                            lblCVC1.Enabled = False
                            lblCVC2.Enabled = True
                            lblCVC3.Enabled = True
                            lblCVC1.BackColor = Color.Gold
                            lblCVC2.BackColor = Color.DarkGray
                            lblCVC3.BackColor = Color.DarkGray
                        End If

                    Else

                        lblCVC1.Enabled = False

                    End If

                    'archivo xml 2
                    NombreFichero = System.Environment.CurrentDirectory & "\BN3000_cvc2.xml"
                    ' The slots are checked in the order 1, 2, 3, and each match greys the other
                    ' two. If several files match, the last matching slot ends Gold.
                    If (FileSystem.Dir(NombreFichero) <> "") Then
                        aXMLReader = System.Xml.XmlReader.Create(NombreFichero)
                        lblCVC2.Enabled = True
                        'comparar valores con el cvc
                        'ponemos valores para que en caso de presentar algún dato distinto o vacío no salgan seleccionados los iguales
                        cvc_xml_pskey9 = "0"
                        cvc_xml_pskey10 = "0"
                        cvc_xml_pskey11 = "0"
                        leerxmlCVC(aXMLReader)

                        If LCase(cvc_pskey9) = LCase(cvc_xml_pskey9) And LCase(cvc_pskey10) = LCase(cvc_xml_pskey10) And LCase(cvc_pskey11) = LCase(cvc_xml_pskey11) Then
                            lblCVC2.Enabled = False
                            lblCVC3.Enabled = True
                            lblCVC1.Enabled = True
                            lblCVC2.BackColor = Color.Gold
                            lblCVC1.BackColor = Color.DarkGray
                            lblCVC3.BackColor = Color.DarkGray
                        End If


                    Else
                        ' A missing file disables this slot even if an earlier matching block had
                        ' enabled it.
                        lblCVC2.Enabled = False

                    End If

                    'archivo xml 3
                    NombreFichero = System.Environment.CurrentDirectory & "\BN3000_cvc3.xml"
                    If (FileSystem.Dir(NombreFichero) <> "") Then
                        aXMLReader = System.Xml.XmlReader.Create(NombreFichero)
                        lblCVC3.Enabled = True
                        'comparar valores con el cvc
                        'ponemos valores para que en caso de presentar algún dato distinto o vacío no salgan seleccionados los iguales
                        cvc_xml_pskey9 = "0"
                        cvc_xml_pskey10 = "0"
                        cvc_xml_pskey11 = "0"
                        leerxmlCVC(aXMLReader)

                        If LCase(cvc_pskey9) = LCase(cvc_xml_pskey9) And LCase(cvc_pskey10) = LCase(cvc_xml_pskey10) And LCase(cvc_pskey11) = LCase(cvc_xml_pskey11) Then
                            lblCVC3.Enabled = False
                            lblCVC1.Enabled = True
                            lblCVC2.Enabled = True
                            lblCVC3.BackColor = Color.Gold
                            lblCVC2.BackColor = Color.DarkGray
                            lblCVC1.BackColor = Color.DarkGray
                        End If
                    Else
                        lblCVC3.Enabled = False
                    End If

                End If

            End If

        Else
            MsgBox(My.Resources.Resource.MSG_READFAIL & PSKeyEnLetra(PS_KEY_MODULO))
        End If

    End Function

    ''' <summary>
    ''' Takes the module type from whichever role label is Gold and writes it as one word.
    ''' </summary>
    Private Sub EscribirTipoModulo()

        If lblPilot.BackColor = Color.Gold Then
            ' The labels are checked in the order pilot, copilot, radio. If none is Gold, Data(0)
            ' keeps whatever it last held.
            Data(0) = TipoModulo.Piloto
        ElseIf lblCopilot.BackColor = Color.Gold Then
            Data(0) = TipoModulo.Copiloto
        ElseIf lblRadio.BackColor = Color.Gold Then
            Data(0) = TipoModulo.Radio
            ' For the radio role, the transmission type is written before the module key.
            EscribirTipoTransmision()
        End If


        Resultado = TestEngine.psWriteUsrValue(TEHandler, PS_KEY_MODULO, 1, Data)
        If Resultado <> 1 Then
            MsgBox(My.Resources.Resource.MSG_WRITEFAIL & PSKeyEnLetra(PS_KEY_MODULO))
        End If

    End Sub

    ''' <summary>
    ''' Reads the transmission key and checks the matching option button. A value that matches no
    ''' mode leaves the buttons as they were.
    ''' </summary>
    Private Sub LeerTipoTransmision()
        Resultado = TestEngine.psReadUsrValue(TEHandler, PS_KEY_TRANS, 20, Leng, Data)
        If Resultado = 1 Then
            grpTipoTrans.Enabled = True
            Select Case Data(0)
                Case TipoTransmision.Libre
                    rbuFree.Checked = True
                Case TipoTransmision.Prioridad
                    rbuPriority.Checked = True
                Case TipoTransmision.Privada
                    rbuPrivate.Checked = True
            End Select
        Else

            MsgBox(My.Resources.Resource.MSG_READFAIL & PSKeyEnLetra(PS_KEY_TRANS))
        End If
    End Sub

    ''' <summary>
    ''' Writes the checked transmission mode as one word. If no button is checked, Valor(0) stays 0.
    ''' </summary>
    Private Sub EscribirTipoTransmision()
        Dim Valor(1) As UShort

        If rbuFree.Checked Then
            Valor(0) = TipoTransmision.Libre
        ElseIf rbuPriority.Checked Then
            Valor(0) = TipoTransmision.Prioridad
        ElseIf rbuPrivate.Checked Then
            Valor(0) = TipoTransmision.Privada
        End If

        ' Only Valor(0) is sent, because the length passed is 1.
        If TestEngine.psWriteUsrValue(TEHandler, PS_KEY_TRANS, 1, Valor) <> 1 Then
            MsgBox(msgWriteFail & PSKeyEnLetra(PS_KEY_TRANS))
        End If

    End Sub

#End Region

End Class
