Imports Res = BluePelvevo3000.My.Resources.Resource

''' <summary>Connect, read, set, disconnect and exit against the module's store.</summary>
Public Class ModuleTests
    Inherits Harness

    ''' <summary>
    ''' Start alone writes no csr0.psr, and the work directory holds only the copied BN3000 XML
    ''' files, so Connect finds no module; its one message names the device path.
    ''' </summary>
    <Test> Public Sub ConnectWithoutModuleSaysDeviceNotReady()
        Start()
        Answer(Sub() form.btnConectar.PerformClick())
        CollectionAssert.AreEqual({Res.MSG_DEVICENOTREADY & " \\.\csr0"}, Messages)
        Assert.IsTrue(form.btnConectar.Visible)
        Assert.IsFalse(form.btnRead.Enabled)
    End Sub

    <Test> Public Sub ConnectReadsPilotModule()
        ' With the preset 3 file gone, the preset 3 button is expected to stay disabled after the
        ' read.
        File.Delete("BN3000_preset3.xml")
        Connect()
        CollectionAssert.IsEmpty(Messages)
        Assert.AreEqual({"3C5A01", "00", "1D27"}, {form.txtLAP.Text, form.txtUAP.Text, form.txtNAP.Text})
        Assert.AreEqual(Color.Gold, form.lblPilot.BackColor)
        Assert.AreEqual(Res.STR_COPILOT, form.lblpilcop.Text)
        ' Bars and labels pair up in order, e.g. PELVEVO 10 shows 6,0 dB and sidetone 3 shows -72
        ' dB; the labels use a decimal comma.
        Assert.AreEqual({10, 3, 6, 5, 8, 15, 9}, {form.barVolumen_PELVEVO.Value, form.barSIDETONE.Value, form.barVox.Value,
            form.barVolumen_Tono.Value, form.barVolumen_HF.Value, form.barMIC_GAIN.Value, form.barTotal_gain.Value})
        Assert.AreEqual({"6,0 dB", "-72 dB", "-54 dB", "8,6 dB", "0,0 dB", "0,0 dB", "30 dB"}, {form.Val_Vol_PELVEVO.Text,
            form.Val_SIDETONE.Text, form.Val_Vol_VOX.Text, form.Val_Vol_Tono.Text, form.Val_vol_HF.Text, form.Val_Mic_Gain.Text, form.Val_Total_Gain.Text})
        Assert.AreEqual("1234", form.txtPIN.Text)
        Assert.AreEqual({"3C5A02", "00", "1D27", "3C5A03"}, {form.txtLap_P.Text, form.txtUap_P.Text, form.txtNap_P.Text, form.txtLap_R.Text})
        Assert.AreEqual({"73%", "31"}, {form.LblBatt.Text, form.BatLevel.Value.ToString()})
        Assert.AreEqual("BN3000 PC v_2.10", form.lblVersion.Text)
        Assert.AreEqual({Color.DarkGray, Color.DarkGray, Color.Gold, Color.DarkGray}, {form.btnPredeterminar0.BackColor,
            form.btnPredeterminar1.BackColor, form.btnPredeterminar2.BackColor, form.btnPredeterminar3.BackColor})
        Assert.AreEqual({Color.DarkGray, Color.Gold, Color.DarkGray}, {form.lblCVC1.BackColor, form.lblCVC2.BackColor, form.lblCVC3.BackColor})
        Assert.IsFalse(form.btnConectar.Visible Or form.btnPredeterminar3.Enabled)
        Assert.IsTrue(form.btnDescon.Visible And form.btnRead.Enabled And form.btnSet.Enabled)
    End Sub

    <Test> Public Sub ReadOfRadioLinkModuleShowsRadioLayout()
        Connect(RL)
        Assert.IsTrue(form.lblRadio.Visible And form.grpTipoTrans.Visible And form.barSonidos.Visible)
        Assert.IsFalse(form.GrupoPC.Visible Or form.barVox.Visible)
        Assert.AreEqual(Color.Gold, form.lblRadio.BackColor)
        Assert.AreEqual({"Radio Mic Gain", "Radio Volume", Res.STR_PILOT, Res.STR_COPILOT},
            {form.lblVolumen_PELVEVO.Text, form.LblSIDETONE.Text, form.lblpilcop.Text, form.lblBTRadio.Text})
        ' The RL changes store 0002 in &029A, which reads back as the private transmission type.
        Assert.IsTrue(form.rbuPrivate.Checked)
        Assert.AreEqual({5, "-60 dB"}, {form.barSonidos.Value, form.Val_Sonidos.Text})
    End Sub

    <Test> Public Sub ReadOfNewModuleOffersPresetOne()
        ' Only &0001 changes; the replies answer the new-module notice with OK and the preset 1
        ' offer with Yes, so preset 1's PIN 1111 is loaded and its button marked.
        PlugModule("&0001=0000 A5A5 005B 0002")
        Start()
        Answer(Sub() form.btnConectar.PerformClick(), MsgBoxResult.Ok, MsgBoxResult.Yes)
        Assert.AreEqual(Res.MSG_BTNEW, Messages(0))
        StringAssert.StartsWith(Res.MSG_DEFAULT1_1, Messages(1))
        Assert.AreEqual({"", "00", "1D27", "1111"}, {form.txtLAP.Text, form.txtUAP.Text, form.txtNAP.Text, form.txtPIN.Text})
        Assert.AreEqual(Color.Gold, form.btnPredeterminar1.BackColor)
        ' Without the preset 1 file a second read repeats the notice but offers no preset; Skip(2)
        ' drops the two messages of the connect.
        File.Delete("BN3000_preset1.xml")
        Answer(Sub() form.btnRead.PerformClick())
        CollectionAssert.AreEqual({Res.MSG_BTNEW}, Messages.Skip(2))
    End Sub

    <Test> Public Sub ReadOfCopilotModuleMarksItsPreset()
        Connect("&0299=0001", "&028C=000A", "&028D=000C", "&028E=000E", "&028F=0006", "&0290=0013", "&0291=000A", "&0292=000C")
        Assert.AreEqual(Color.Gold, form.lblCopilot.BackColor)
        Assert.AreEqual(Color.Gold, form.btnPredeterminar3.BackColor)
    End Sub

    <Test> Public Sub SetWritesTheChangesToTheModule()
        Connect()
        form.barVolumen_HF.Value = 12
        form.txtPIN.Text = "5678"
        ' Assigning Text from code resets Modified, so it is set afterwards to make the PIN look
        ' typed.
        form.txtPIN.Modified = True
        Click(form.lblCopilot)
        Click(form.lblCVC3)
        Answer(Sub() form.btnSet.PerformClick())
        CollectionAssert.IsEmpty(Messages)
        ' Bar value 12 is written as 000C in &028D, the copilot click as 0001 in &0299, and CVC
        ' filter 3 writes &0293 and &0294 and removes &0295.
        Assert.AreEqual({"000C", "0035 0036 0037 0038", "0001", "0021 0042 0063", "02A0 02B0", Nothing},
            {Stored("&028D"), Stored("&035B"), Stored("&0299"), Stored("&0293"), Stored("&0294"), Stored("&0295")})
        Assert.IsFalse(form.LblWarning.Visible)
    End Sub

    <Test> Public Sub DisconnectClearsTheScreenAndExitCloses()
        Connect()
        Answer(Sub() form.btnDescon.PerformClick())
        Assert.AreEqual("", form.txtLAP.Text & form.txtPIN.Text & form.txtLap_P.Text)
        Assert.AreEqual({Color.SlateGray, Color.SlateGray}, {form.lblPilot.BackColor, form.lblCVC2.BackColor})
        Assert.AreEqual({0, "%"}, {form.BatLevel.Value, form.LblBatt.Text})
        Assert.IsFalse(form.btnRead.Enabled Or form.panelBarras.Enabled Or form.btnPredeterminar2.Enabled Or form.lblCVC1.Enabled)
        Assert.IsTrue(form.btnConectar.Visible)
        Answer(Sub() form.btnExit.PerformClick())
        Assert.IsTrue(form.IsDisposed)
    End Sub

    <Test> Public Sub BatteryVoltageMapsToPercentAndBar()
        ' Each case gives the word plugged into &02A2 with the expected percent label and bar
        ' value; the word is the assert message, so a failure names its case.
        For Each c In {({"0000"}, "--%", 0), ({"0CF8"}, "0%", 0), ({"0D48"}, "3%", 2), ({"0DAC"}, "5%", 3),
                       ({"0E10"}, "28%", 12), ({"0E74"}, "50%", 21), ({"0F3C"}, "73%", 31), ({"1036"}, "100%", 42)}
            ' Exit at the end of each round disposes the window, so the next Start gets a fresh
            ' default instance from My.Forms.
            Connect("&02A2=" & c.Item1(0))
            Assert.AreEqual({c.Item2, c.Item3}, {form.LblBatt.Text, form.BatLevel.Value}, c.Item1(0))
            Answer(Sub() form.btnExit.PerformClick())
        Next
        ' Messages is cleared only in SetUp, so it collects over all eight connects; exactly one
        ' battery read failure is expected in total.
        Assert.AreEqual(frmBNConfig.msgReadFail & "BATTERY STATE", Messages.Single())
    End Sub

    <Test> Public Sub LevelOutOfRangeOrUnreadableIsReported()
        ' &028C at 000C is reported out of range for the tone volume, and the empty value removes
        ' &0292 so total gain cannot be read; both bars stay at 0.
        Connect("&028C=000C", "&0292=")
        Assert.AreEqual({"VOLUME TONE" & Res.MSG_OUT, Res.MSG_READFAIL & "TOTAL GAIN", "VOLUME TONE" & Res.MSG_OUT}, Messages)
        Assert.AreEqual({0, 0}, {form.barVolumen_Tono.Value, form.barTotal_gain.Value})
    End Sub

End Class
