' Reads the connected module's settings into the form's trackbars, labels and address boxes,
' writes them back followed by a warm reset, turns a battery reading in millivolts into a
' percentage, and applies XML presets chosen by button. Every device call goes through TestEngine
' with the form-level TEHandler and leaves its status in Resultado and its words in Data/Leng.
' Because these fields are shared, each call overwrites what the previous one returned, so each
' status check has to follow its own call directly. The trackbar handlers show a table-mapped
' value and the dB difference from a stored reference index. Almost every edit shows LblWarning,
' which btnRead and a successful reset in btnSet hide again.
Partial Public Class frmBNConfig
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the battery key into Data(0) as millivolts and maps it piecewise-linearly to a
    ''' percentage. 3320 or below gives 0, 3320–3500 spans 0–5, 3500–3700 spans 5–50, 3700–4150
    ''' spans 50–100, and anything from 4150 up gives 100. The percentage then sets the BatLevel bar
    ''' and its colour.
    ''' </summary>
    Private Sub LeerCargaBateria()
        Resultado = TestEngine.psReadUsrValue(TEHandler, PS_KEY_BATT_LEVEL, 20, Leng, Data)
        If Resultado = 1 Then
            LblBatt.Text = ""

            If Data(0) <= 3320 Then ' 3320 mV
                LblBatt.Text = 0
            ElseIf Data(0) < 3500 And Data(0) > 3320 Then 'Entre 3320 y 3500 mV 
                ' Example: 3410 mV gives Ceiling(90*5/180) = Ceiling(2.5) = 3.
                LblBatt.Text = Math.Ceiling((Data(0) - 3320) * 5 / (3500 - 3320))
            ElseIf Data(0) = 3500 Then ' 3500 mV
                LblBatt.Text = 5
            ElseIf Data(0) > 3500 And Data(0) < 3700 Then ' Entre 3500 y 3700 mV
                ' Example: 3600 mV gives 5 + Ceiling(100*45/200) = 5 + 23 = 28.
                LblBatt.Text = 5 + Math.Ceiling((Data(0) - 3500) * 45 / (3700 - 3500))
            ElseIf Data(0) = 3700 Then ' 3700 mV
                LblBatt.Text = 50
            ElseIf Data(0) > 3700 And Data(0) < 4150 Then ' Entre 3700 y 4150 mV
                ' Example: 3925 mV gives 50 + Ceiling(225*50/450) = 75.
                LblBatt.Text = 50 + Math.Ceiling((Data(0) - 3700) * 50 / (4150 - 3700))
            Else
                ' Reached for 4150 mV and above, so 4150 exactly already counts as full.
                LblBatt.Text = 100
            End If

            ' A reading of 0 has already been labelled "0" by the first branch. This check
            ' overrides that with "--%" and a read-failure message, and BatLevel keeps whatever
            ' value it had before.
            If (Data(0) = 0) Then
                MsgBox(msgReadFail + PSKeyEnLetra(ESTADO_BATERIA))
                LblBatt.Text = "--%"
            Else
                ' Scales 0–100 onto the bar's 0–42 range, rounding up: 75% gives Ceiling(31.5) =
                ' 32.
                BatLevel.Value = Math.Ceiling(LblBatt.Text * 42 / 100)
                LblBatt.Text = LblBatt.Text & "%"
            End If

            ' Thresholds apply to the bar value, not the percentage. Traced through the rounding
            ' above, 14% or less is red, 15–47% is yellow and 48% or more is blue.
            If BatLevel.Value < 7 Then
                BatLevel.ForeColor = Color.Red
            ElseIf BatLevel.Value >= 7 And BatLevel.Value < 21 Then
                BatLevel.ForeColor = Color.Yellow
            Else
                BatLevel.ForeColor = Color.Blue
            End If

        Else
            ' On a failed read the label and bar keep their previous contents.
            MsgBox(msgReadFail + PSKeyEnLetra(ESTADO_BATERIA))
        End If

    End Sub

#Region "Buttons"
    ''' <summary>
    ''' Choosing pilot disables the transmission-type group and highlights this label. lblpilcop is
    ''' then set to the copilot string, the opposite role's text.
    ''' </summary>
    Private Sub lblPilot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPilot.Click
        grpTipoTrans.Enabled = False
        lblPilot.BackColor = Color.Gold
        lblCopilot.BackColor = Color.SlateGray
        lblRadio.BackColor = Color.SlateGray
        lblpilcop.Text = My.Resources.Resource.STR_COPILOT
    End Sub

    ''' <summary>
    ''' Mirror of the pilot handler: highlights copilot and puts the pilot string in lblpilcop.
    ''' </summary>
    Private Sub lblCopilot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCopilot.Click
        grpTipoTrans.Enabled = False
        lblPilot.BackColor = Color.Gray
        lblCopilot.BackColor = Color.Gold
        lblRadio.BackColor = Color.Gray
        lblpilcop.Text = My.Resources.Resource.STR_PILOT
    End Sub

    ''' <summary>
    ''' Radio is the only role that enables grpTipoTrans. It leaves lblpilcop unchanged.
    ''' </summary>
    Private Sub lblRadio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        grpTipoTrans.Enabled = True

        lblPilot.BackColor = Color.Gray
        lblCopilot.BackColor = Color.Gray
        lblRadio.BackColor = Color.Gold
    End Sub

    Private Sub btnRead_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click

        Dim path As String
        Dim path2 As String
        Dim path3 As String
        Dim count As Short

        ' These reads run before the branches below, which test nuevo_dispositivo and
        ' tipo_dispositivo.
        LeerBTAddress()
        LeerTipoModulo()
        ' A new device skips reading its levels and loads preset 1 instead, when its file is there.
        ' That still asks the user to confirm before anything is applied.
        If nuevo_dispositivo = 0 Then
            ' A radio reads its transmission type and sounds level. The other types read tone
            ' volume, VOX and total gain instead.
            If tipo_dispositivo = TipoModulo.Radio Then
                LeerTipoTransmision()
                LeerValor(PS_KEY_SONIDOS, barSonidos)
            Else
                LeerValor(PS_KEY_VOLUMEN_TONO, barVolumen_Tono)
                LeerValor(PS_KEY_VOX, barVox)
                LeerValor(PS_KEY_TOTAL_GAIN, barTotal_gain)

                LeerValor(PS_KEY_VOLUMEN_TONO, barVolumen_Tono)

            End If

            ' The PIN and these four levels are read for every device type. Their trackbar
            ' ValueChanged handlers run as the values arrive.
            LeerPIN()
            ' Arreglo para los trackbar
            LeerValor(PS_KEY_MIC_GAIN, barMIC_GAIN)
            LeerValor(PS_KEY_VOLUMEN_HF, barVolumen_HF)
            LeerValor(PS_KEY_VOLUMEN_PELVEVO, barVolumen_PELVEVO)
            LeerValor(PS_KEY_SIDETONE, barSIDETONE)
        ElseIf Dir(System.Environment.CurrentDirectory & "\BN3000_preset1.xml") <> "" Then
            btnPredeterminar1_Click(btnRead, e)
        End If
        ' Pairing addresses and the battery level are read whichever branch ran above.
        LeerApareo(PS_KEY_REMOTO_ADDR, Apareo.Piloto)
        LeerApareo(PS_KEY_RADIO_ADDR, Apareo.Radio)
        LeerCargaBateria()
        panelBarras.Enabled = True
        ' Each 16-bit word holds two characters, low byte first. For example, word &H4241 appends
        ' "A" then "B". If Leng is 0 the loop adds nothing.
        Resultado = TestEngine.psRead(TEHandler, PSKEY_MOD_MANUF0, PS_STORES_DEFAULT, 20, Data, Leng)

        If Resultado = 1 Then
            lblVersion.Text = ""
            For count = 0 To Leng - 1
                lblVersion.Text = lblVersion.Text & Chr(Data(count) And 255) & Chr(Int(Data(count) / 256))
            Next

        Else
            lblVersion.Text = ""
            MsgBox(My.Resources.Resource.MSG_READFAIL & PSKeyEnLetra(PSKEY_MOD_MANUF0))
        End If

        'readbuild BuildManager
        Resultado = TestEngine.psReadUsrValue(TEHandler, PS_KEY_FIRMWARE, 10, Leng, Data)

        ' The firmware text is appended after the manufacturer text already in lblVersion. If the
        ' firmware key fails, a second manufacturer key is tried. Only when both fail is the whole
        ' label cleared, including text that succeeded earlier.
        If Resultado = 1 Then
            Label5.Visible = True
            For count = 0 To Leng - 1
                lblVersion.Text = lblVersion.Text & Chr(Data(count) And 255) & Chr(Int(Data(count) / 256))
            Next
        Else
            Resultado = TestEngine.psRead(TEHandler, PSKEY_MOD_MANUF1, PS_STORES_DEFAULT, 20, Data, Leng)

            If Resultado = 1 Then
                Label5.Visible = True
                For count = 0 To Leng - 1
                    lblVersion.Text = lblVersion.Text & Chr(Data(count) And 255) & Chr(Int(Data(count) / 256))
                Next

            Else
                lblVersion.Text = ""
                Label5.Visible = False
                MsgBox(My.Resources.Resource.MSG_READFAIL & PSKeyEnLetra(PS_KEY_FIRMWARE))
            End If

        End If


        ' Preset files are looked up in the current directory. Each button is only ever enabled
        ' here, never disabled, so one stays enabled if its file disappears later in the session.
        path = System.Environment.CurrentDirectory & "\BN3000_preset1.xml"
        path2 = System.Environment.CurrentDirectory & "\BN3000_preset2.xml"
        path3 = System.Environment.CurrentDirectory & "\BN3000_preset3.xml"

        ' Preset 0 is enabled without checking that its file exists.
        btnPredeterminar0.Enabled = True
        If Dir(path, FileAttribute.Normal) <> "" Then
            btnPredeterminar1.Enabled = True
        End If
        If Dir(path2, FileAttribute.Normal) <> "" Then
            btnPredeterminar2.Enabled = True
        End If
        If Dir(path3, FileAttribute.Normal) <> "" Then
            btnPredeterminar3.Enabled = True
        End If

        ' Hidden only after every read, because each trackbar handler triggered by those reads
        ' shows the warning again.
        LblWarning.Visible = False

        ' Types 0 and 1 (pilot and copilot) are compared with the PC presets; only type 2 takes the
        ' radio branch.
        If tipo_dispositivo <> TipoModulo.Radio Then
            ' The argument to getDFUversion follows the same radio/non-radio split as the
            ' comparison call.
            getDFUversion("CVC_piloto")
            compararPresetPC()
        Else
            getDFUversion("CVC_radio")
            compararPresetRL()
        End If
    End Sub

    ''' <summary>
    ''' Writes in roughly the order btnRead reads: module type and PIN first, then the type-specific
    ''' levels, then the four shared levels, then a warm reset.
    ''' </summary>
    Private Sub btnSet_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        ' The wait cursor is restored before any message box appears.
        Me.Cursor = Cursors.WaitCursor

        EscribirTipoModulo()
        EscribirPIN()

        ' Non-radio types also write the CVC values. A radio writes only its sounds level.
        If tipo_dispositivo <> TipoModulo.Radio Then
            EscribirValor(PS_KEY_VOLUMEN_TONO, barVolumen_Tono)
            EscribirValor(PS_KEY_VOX, barVox)
            EscribirValor(PS_KEY_TOTAL_GAIN, barTotal_gain)
            EscribirCVC_Values()
        Else
            EscribirValor(PS_KEY_SONIDOS, barSonidos)
        End If
        ' These four levels are written for every device type.
        EscribirValor(PS_KEY_VOLUMEN_HF, barVolumen_HF)
        EscribirValor(PS_KEY_VOLUMEN_PELVEVO, barVolumen_PELVEVO)
        EscribirValor(PS_KEY_SIDETONE, barSIDETONE)
        EscribirValor(PS_KEY_MIC_GAIN, barMIC_GAIN)


        ' The warning is cleared only when the warm reset succeeds.
        Resultado = TestEngine.bccmdSetWarmReset(TEHandler, 1500)
        Me.Cursor = Cursors.Default

        If Resultado = 1 Then

            LblWarning.Visible = False
        Else
            MsgBox("Error Reset")
        End If

    End Sub

    ''' <summary>
    ''' The three transmission-mode handlers each colour their own button aquamarine, set the other
    ''' two to black, and show the unsaved-changes warning.
    ''' </summary>
    Private Sub rbuFree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbuFree.Click
        rbuFree.ForeColor = Color.Aquamarine
        rbuPrivate.ForeColor = Color.Black
        rbuPriority.ForeColor = Color.Black
        LblWarning.Visible = True
    End Sub

    Private Sub rbuPrivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbuPrivate.Click
        rbuFree.ForeColor = Color.Black
        rbuPrivate.ForeColor = Color.Aquamarine
        rbuPriority.ForeColor = Color.Black
        LblWarning.Visible = True
    End Sub

    Private Sub rbuPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbuPriority.Click
        rbuFree.ForeColor = Color.Black
        rbuPrivate.ForeColor = Color.Black
        rbuPriority.ForeColor = Color.Aquamarine
        LblWarning.Visible = True
    End Sub

#End Region


#Region "Trackbar"
    ''' <summary>
    ''' Shared trackbar pattern: the display table gives the value text, and the numeric table gives
    ''' the dB difference from the reference index. For example, a reference of -3 and a new value
    ''' of -9 give "-6dB". A difference of 0 at a different index shows "+0dB".
    ''' </summary>
    Private Sub barVolumen_Tono_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barVolumen_Tono.ValueChanged
        Val_Vol_Tono.Text = tabla_Tone_Gain(barVolumen_Tono.Value)
        LblWarning.Visible = True

        ' When the bar returns to the reference index, the difference label is hidden instead of
        ' showing a change.
        If (barVolumen_Tono.Value <> valor_vol_tono) Then
            lblchange_Vol_Tono.Visible = True
            lblchange_Vol_Tono.Text = (If(tabla_valores_Tone_Gain(barVolumen_Tono.Value) - tabla_valores_Tone_Gain(valor_vol_tono) >= 0, "+", "")) & tabla_valores_Tone_Gain(barVolumen_Tono.Value) - tabla_valores_Tone_Gain(valor_vol_tono) & "dB"
        Else
            lblchange_Vol_Tono.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern using the sounds tables.
    ''' </summary>
    Private Sub barSonidos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barSonidos.ValueChanged
        Val_Sonidos.Text = tabla_Sonidos(barSonidos.Value)
        LblWarning.Visible = True

        If (barSonidos.Value <> valor_VOX) Then
            lblchange_SONIDOS.Visible = True
            lblchange_SONIDOS.Text = (If(tabla_valores_Sonidos(barSonidos.Value) - tabla_valores_Sonidos(valor_VOX) >= 0, "+", "")) & tabla_valores_Sonidos(barSonidos.Value) - tabla_valores_Sonidos(valor_VOX) & "dB"
        Else
            lblchange_SONIDOS.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern using the shared volume tables against valor_vol_pelvevo.
    ''' </summary>
    Private Sub barVolumen_PELVEVO_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barVolumen_PELVEVO.ValueChanged
        Val_Vol_PELVEVO.Text = tabla_Volumen(barVolumen_PELVEVO.Value)
        LblWarning.Visible = True
        If (barVolumen_PELVEVO.Value <> valor_vol_pelvevo) Then
            lblchange_Volumen_PELVEVO.Visible = True
            lblchange_Volumen_PELVEVO.Text = (If(tabla_valores_Volumen(barVolumen_PELVEVO.Value) - tabla_valores_Volumen(valor_vol_pelvevo) >= 0, "+", "")) & tabla_valores_Volumen(barVolumen_PELVEVO.Value) - tabla_valores_Volumen(valor_vol_pelvevo) & "dB"
        Else
            lblchange_Volumen_PELVEVO.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern using the sidetone/VOX tables against valor_VOX.
    ''' </summary>
    Private Sub barVox_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barVox.ValueChanged
        Val_Vol_VOX.Text = tabla_SideTone_Vox(barVox.Value)
        LblWarning.Visible = True

        If (barVox.Value <> valor_VOX) Then
            lblchange_Vol_VOX.Visible = True
            lblchange_Vol_VOX.Text = (If(tabla_valores_SideTone_Vox(barVox.Value) - tabla_valores_SideTone_Vox(valor_VOX) >= 0, "+", "")) & tabla_valores_SideTone_Vox(barVox.Value) - tabla_valores_SideTone_Vox(valor_VOX) & "dB"
        Else
            lblchange_Vol_VOX.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same pattern using the volume tables against valor_HF.
    ''' </summary>
    Private Sub barVolumen_HF_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barVolumen_HF.ValueChanged
        Val_vol_HF.Text = tabla_Volumen(barVolumen_HF.Value)
        LblWarning.Visible = True
        If (barVolumen_HF.Value <> valor_HF) Then
            lblchange_Vol_HF.Visible = True
            lblchange_Vol_HF.Text = If(tabla_valores_Volumen(barVolumen_HF.Value) - tabla_valores_Volumen(valor_HF) >= 0, "+", "") & tabla_valores_Volumen(barVolumen_HF.Value) - tabla_valores_Volumen(valor_HF) & "dB"
        Else
            lblchange_Vol_HF.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Also runs on Validated, so the text is recomputed when focus leaves the bar. The table used
    ''' depends on LblSIDETONE: an exact caption of "Radio Volume" selects the volume tables, and
    ''' any other caption selects the sidetone/VOX tables.
    ''' </summary>
    Private Sub barSIDETONE_ValueChanged(sender As System.Object, ByVal e As System.EventArgs) Handles barSIDETONE.Validated, barSIDETONE.ValueChanged
        If LblSIDETONE.Text = "Radio Volume" Then
            Val_SIDETONE.Text = tabla_Volumen(barSIDETONE.Value)
            If (barSIDETONE.Value <> valor_sidetone) Then
                lblchange_SIDETONE.Visible = True
                lblchange_SIDETONE.Text = If(tabla_valores_Volumen(barSIDETONE.Value) - tabla_valores_Volumen(valor_sidetone) >= 0, "+", "") & tabla_valores_Volumen(barSIDETONE.Value) - tabla_valores_Volumen(valor_sidetone) & "dB"
            Else
                lblchange_SIDETONE.Visible = False
            End If
        Else
            Val_SIDETONE.Text = tabla_SideTone_Vox(barSIDETONE.Value)
            If (barSIDETONE.Value <> valor_sidetone) Then
                lblchange_SIDETONE.Visible = True
                lblchange_SIDETONE.Text = If(tabla_valores_SideTone_Vox(barSIDETONE.Value) - tabla_valores_SideTone_Vox(valor_sidetone) >= 0, "+", "") & tabla_valores_SideTone_Vox(barSIDETONE.Value) - tabla_valores_SideTone_Vox(valor_sidetone) & "dB"
            Else
                lblchange_SIDETONE.Visible = False
            End If
        End If
        ' Unlike the other handlers, the warning is raised after the labels are updated. Either
        ' order has the same visible result.
        LblWarning.Visible = True
    End Sub

    Private Sub barMIC_GAIN_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barMIC_GAIN.ValueChanged
        Val_Mic_Gain.Text = tabla_Mic_gain(barMIC_GAIN.Value)
        LblWarning.Visible = True

        If (barMIC_GAIN.Value <> valor_MIC) Then
            lblchange_Mic_Gain.Visible = True
            lblchange_Mic_Gain.Text = (If(tabla_valores_Mic_gain(barMIC_GAIN.Value) - tabla_valores_Mic_gain(valor_MIC) >= 0, "+", "")) & tabla_valores_Mic_gain(barMIC_GAIN.Value) - tabla_valores_Mic_gain(valor_MIC) & "dB"
        Else
            lblchange_Mic_Gain.Visible = False
        End If

    End Sub

    Private Sub barTotal_gain_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles barTotal_gain.ValueChanged
        Val_Total_Gain.Text = tabla_Total_gain(barTotal_gain.Value)
        LblWarning.Visible = True

        If (barTotal_gain.Value <> valor_TOTAL) Then
            lblchange_Total_Gain.Visible = True
            lblchange_Total_Gain.Text = (If(tabla_valores_Total_gain(barTotal_gain.Value) - tabla_valores_Total_gain(valor_TOTAL) >= 0, "+", "")) & tabla_valores_Total_gain(barTotal_gain.Value) - tabla_valores_Total_gain(valor_TOTAL) & "dB"
        Else
            lblchange_Total_Gain.Visible = False
        End If
    End Sub


#End Region

#Region "TextBox"


    ''' <summary>
    ''' The PIN must parse to between 0 and 99999999. The warning is shown even when validation
    ''' cancels.
    ''' </summary>
    Private Sub txtPIN_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPIN.Validating

        ValidarTextBox(e, txtPIN, 0, 99999999)
        LblWarning.Visible = True

    End Sub

    ''' <summary>
    ''' Validation is skipped when focus is moving to exit, connect or disconnect, so the user can
    ''' leave with an out-of-range value. Val parses only the leading number: "12ab" gives 12, and
    ''' an empty box gives 0, which passes a lower bound of 0. Setting e.Cancel keeps focus in the
    ''' box.
    ''' </summary>
    Private Sub ValidarTextBox(ByVal e As System.ComponentModel.CancelEventArgs, ByRef Txt As TextBox, ByVal RangoL As Integer, ByVal RangoH As Integer)
        If Me.ActiveControl Is Me.btnExit Or Me.ActiveControl Is Me.btnConectar Or Me.ActiveControl Is Me.btnDescon Then
            Exit Sub
        End If

        If Val(Txt.Text) < RangoL Or Val(Txt.Text) > RangoH Then
            Beep()
            MsgBox(My.Resources.Resource.MSG_LAPRANGO)
            Txt.SelectAll()
            e.Cancel = True
        End If


    End Sub

    ''' <summary>
    ''' Control_Teclas returns True for keys to swallow, and that becomes e.Handled.
    ''' </summary>
    Private Sub txtPIN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPIN.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Numerico, e.KeyChar)
        LblWarning.Visible = True
    End Sub
    ''' <summary>
    ''' The address boxes for all three address sets accept only hexadecimal digits.
    ''' </summary>
    Private Sub txtLAP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLAP.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Hexadecimal, e.KeyChar)
    End Sub

    Private Sub txtUAP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUAP.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Hexadecimal, e.KeyChar)
    End Sub

    Private Sub txtNAP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNAP.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Hexadecimal, e.KeyChar)
    End Sub

    Private Sub txtLAP_P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLap_P.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Hexadecimal, e.KeyChar)
    End Sub

    Private Sub txtUAP_P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUap_P.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Hexadecimal, e.KeyChar)
    End Sub

    Private Sub txtNAP_P_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNap_P.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Hexadecimal, e.KeyChar)
    End Sub

    Private Sub txtLAP_R_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLap_R.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Hexadecimal, e.KeyChar)
    End Sub

    Private Sub txtUAP_R_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUap_R.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Hexadecimal, e.KeyChar)
    End Sub

    Private Sub txtNAP_R_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNap_R.KeyPress
        e.Handled = Control_Teclas(TipoTexto.Hexadecimal, e.KeyChar)
    End Sub

    ''' <summary>
    ''' Returns True when the key should be suppressed. Backspace and "." are always let through,
    ''' even in numeric and hexadecimal boxes. A Tipo matching none of the three cases reaches the
    ''' end and returns the default False.
    ''' </summary>
    Private Function Control_Teclas(ByVal Tipo As TipoTexto, ByVal Tecla As Char) As Boolean

        If Tecla = ControlChars.Back Or Tecla = "." Then ' Permitir borrar
            Return False
        End If

        If Tecla = ControlChars.Cr Then  ' Simula cambiar de pestaña 
            ' If a button has focus, Enter passes through so the button still acts on it.
            ' Otherwise the Enter is replaced by a Tab and swallowed.
            If TypeOf Me.ActiveControl Is Button Then
                Return False
            Else
                SendKeys.Send("{TAB}")
                Return True
            End If

        End If


        If Tipo = TipoTexto.Numerico Then
            Select Case Tecla
                Case "0"c To "9"c
                    Return False
                Case Else
                    Return True
            End Select
        ElseIf Tipo = TipoTexto.Hexadecimal Then
            Select Case Tecla
                Case "0"c To "9"c
                    Return False
                Case "a"c To "f"c
                    Return False
                Case "A"c To "F"c
                    Return False
                Case Else
                    Return True
            End Select
        ElseIf Tipo = TipoTexto.Alfanumerico Then
            Return False

        End If

    End Function

    ''' <summary>
    ''' The NAP and UAP Validating handlers overwrite whatever was typed with fixed text. After
    ''' focus leaves, these boxes in all three address sets hold those constants, so only the LAP
    ''' boxes keep user input.
    ''' </summary>
    Private Sub txtNAP_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNAP.Validating
        txtNAP.Text = "1D27"

    End Sub

    Private Sub txtNAP_R_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNap_R.Validating
        txtNap_R.Text = "1D27"

    End Sub

    Private Sub txtNAP_P_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNap_P.Validating
        txtNap_P.Text = "1D27"

    End Sub
    Private Sub txtUAP_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUAP.Validating
        txtUAP.Text = "00"

    End Sub

    Private Sub txtUAP_P_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUap_P.Validating
        txtUap_P.Text = "00"

    End Sub

    Private Sub txtUAP_R_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUap_R.Validating
        txtUap_R.Text = "00"

    End Sub
#End Region

    ''' <summary>
    ''' Both XML readers are created before the prompt, so a missing file raises an exception from
    ''' XmlReader.Create before anything is asked. They are closed at the end whether or not the
    ''' user confirms.
    ''' </summary>
    Private Sub btnPredeterminar0_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btnPredeterminar0.Click
        Dim path As String
        Dim path2 As String
        Dim xmlFilePW As System.Xml.XmlReader
        Dim xmlFileCVC As System.Xml.XmlReader

        path2 = System.Environment.CurrentDirectory & "\BN3000.xml"
        path = System.Environment.CurrentDirectory & "\BN3000_preset0.xml"

        xmlFileCVC = System.Xml.XmlReader.Create(path2) ' fixed path
        xmlFilePW = System.Xml.XmlReader.Create(path)


        Dim answer = MsgBox(My.Resources.Resource.MSG_DEFAULT1_0 & vbCr & My.Resources.Resource.MSG_DEFAULT2 & vbCr & My.Resources.Resource.MSG_DEFAULT3, MsgBoxStyle.YesNo, My.Resources.Resource.MSG_ATENCION)

        If answer = MsgBoxResult.Yes Then
            LblWarning.Visible = True

            ' Fills Data(0) and Data(1) with the PIO values, overwriting the shared buffer.
            Resultado = TestEngine.bccmdGetPio(TEHandler, Data(0), Data(1))

            If Resultado = 1 Then

                ' A nonzero value of bit 16 in Data(1) selects the radio path. For example, 19 And
                ' 16 = 16 takes the radio branch, while 15 And 16 = 0 takes the pilot/copilot
                ' branch.
                If Data(1) And 16 Then
                    lblCopilot.BackColor = Color.SlateGray
                    lblPilot.BackColor = Color.SlateGray
                    lblRadio.BackColor = Color.Gold
                    leerxmlRadio(xmlFilePW, xmlFileCVC, 1)

                Else
                    lblRadio.BackColor = Color.SlateGray
                    ' Preset 0 alone resets the CVC values before loading the pilot/copilot
                    ' preset.
                    predeterminarCVC()
                    leerxmlPiloto_Copiloto(xmlFilePW, xmlFileCVC, 1)

                End If

                ' The button is highlighted only after a successful PIO read. If the read fails,
                ' nothing is applied and no message is shown.
                btnPredeterminar0.BackColor = Color.Gold
            End If
        End If


        xmlFilePW.Close()
        xmlFileCVC.Close()
    End Sub


    ''' <summary>
    ''' Same flow as preset 0, except that it does not call predeterminarCVC or show LblWarning.
    ''' btnRead also calls it for new devices.
    ''' </summary>
    Private Sub btnPredeterminar1_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btnPredeterminar1.Click
        Dim path As String
        Dim path2 As String
        Dim xmlFilePW As System.Xml.XmlReader
        Dim xmlFileCVC As System.Xml.XmlReader

        path2 = System.Environment.CurrentDirectory & "\BN3000.xml"
        path = System.Environment.CurrentDirectory & "\BN3000_preset1.xml"

        xmlFileCVC = System.Xml.XmlReader.Create(path2) ' fixed path
        xmlFilePW = System.Xml.XmlReader.Create(path)


        Dim answer = MsgBox(My.Resources.Resource.MSG_DEFAULT1_1 & vbCr & My.Resources.Resource.MSG_DEFAULT2 & vbCr & My.Resources.Resource.MSG_DEFAULT3, MsgBoxStyle.YesNo, My.Resources.Resource.MSG_ATENCION)

        If answer = MsgBoxResult.Yes Then


            Resultado = TestEngine.bccmdGetPio(TEHandler, Data(0), Data(1))

            If Resultado = 1 Then

                If Data(1) And 16 Then
                    lblCopilot.BackColor = Color.SlateGray
                    lblPilot.BackColor = Color.SlateGray
                    lblRadio.BackColor = Color.Gold
                    leerxmlRadio(xmlFilePW, xmlFileCVC, 1)

                Else
                    lblRadio.BackColor = Color.SlateGray
                    leerxmlPiloto_Copiloto(xmlFilePW, xmlFileCVC, 1)
                End If

                btnPredeterminar1.BackColor = Color.Gold
            End If
        End If

        xmlFilePW.Close()
        xmlFileCVC.Close()
    End Sub

    ''' <summary>
    ''' Identical to preset 1 apart from the file name and the message shown.
    ''' </summary>
    Private Sub btnPredeterminar2_Click(sender As System.Object, ByVal e As System.EventArgs) Handles btnPredeterminar2.Click
        Dim path As String
        Dim path2 As String
        Dim xmlFilePW As System.Xml.XmlReader
        Dim xmlFileCVC As System.Xml.XmlReader

        path2 = System.Environment.CurrentDirectory & "\BN3000.xml"
        path = System.Environment.CurrentDirectory & "\BN3000_preset2.xml"

        xmlFileCVC = System.Xml.XmlReader.Create(path2) ' fixed path
        xmlFilePW = System.Xml.XmlReader.Create(path)


        Dim answer = MsgBox(My.Resources.Resource.MSG_DEFAULT1_2 & vbCr & My.Resources.Resource.MSG_DEFAULT2 & vbCr & My.Resources.Resource.MSG_DEFAULT3, MsgBoxStyle.YesNo, My.Resources.Resource.MSG_ATENCION)

        If answer = MsgBoxResult.Yes Then

            Resultado = TestEngine.bccmdGetPio(TEHandler, Data(0), Data(1))

            If Resultado = 1 Then

                If Data(1) And 16 Then
                    lblCopilot.BackColor = Color.SlateGray
                    lblPilot.BackColor = Color.SlateGray
                    lblRadio.BackColor = Color.Gold
                    leerxmlRadio(xmlFilePW, xmlFileCVC, 1)

                Else
                    lblRadio.BackColor = Color.SlateGray
                    leerxmlPiloto_Copiloto(xmlFilePW, xmlFileCVC, 1)
                End If

                btnPredeterminar2.BackColor = Color.Gold
            End If
        End If
        xmlFilePW.Close()
        xmlFileCVC.Close()
    End Sub

End Class
