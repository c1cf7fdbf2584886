Imports System.Xml
Imports System.Runtime.InteropServices
Imports System
Imports System.IO

Partial Public Class frmBNConfig
    Inherits System.Windows.Forms.Form


#Region "PREESTABLECER"
    '/////////////////////////////////PREESTABLECER//////////////////////////////////////////    

    Private Sub btnPredeterminar3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPredeterminar3.Click

        ' Both files are looked up in the current working directory, which need not be the
        ' program's own folder.
        Dim archivo_Directorio As String = System.Environment.CurrentDirectory + "\BN3000_preset3.xml"
        Dim archivo_BN3000 As String = System.Environment.CurrentDirectory + "\BN3000.xml"

        Dim reader_BN3000 As XmlReader = XmlReader.Create(archivo_BN3000)
        Dim reader_preset As XmlReader = XmlReader.Create(archivo_Directorio)

        Dim resp As MsgBoxResult = MsgBox(My.Resources.Resource.MSG_DEFAULT1_3 + vbCr + My.Resources.Resource.MSG_DEFAULT2 + vbCr + My.Resources.Resource.MSG_DEFAULT3, MsgBoxStyle.YesNo, My.Resources.Resource.MSG_ATENCION)
        If resp = vbYes Then


            ' Only a return of 1 goes on; any other result leaves the controls and the preset
            ' button unchanged. Data must already hold at least two elements.
            Resultado = TestEngine.bccmdGetPio(TEHandler, Data(0), Data(1))
            If Resultado = 1 Then

                ' The bit with value 16 in Data(1) picks the radio layout; with it clear, the
                ' pilot/copilot layout is used.
                If (Data(1) And 16) Then
                    lblCopilot.BackColor = System.Drawing.Color.SlateGray
                    lblPilot.BackColor = System.Drawing.Color.SlateGray
                    lblRadio.BackColor = System.Drawing.Color.Gold
                    ' The preset file reader goes in the first parameter, which is the one parsed,
                    ' so the preset file's elements fill the controls.
                    leerxmlRadio(reader_preset, reader_BN3000, 1)

                Else
                    lblRadio.BackColor = System.Drawing.Color.SlateGray
                    leerxmlPiloto_Copiloto(reader_preset, reader_BN3000, 1)
                End If

                btnPredeterminar3.BackColor = System.Drawing.Color.Gold

            End If
        End If
        reader_BN3000.Close()
        reader_preset.Close()
    End Sub

    ''' <summary>
    ''' The three filter labels act as one exclusive choice. The clicked label turns Gold and is
    ''' disabled so it cannot be chosen again, and the one that was Gold before is reset. Only one
    ''' other label can be Gold, hence the ElseIf.
    ''' </summary>
    Private Sub lblCVC1_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCVC1.Click

        Dim archivo_Directorio As String = System.Environment.CurrentDirectory + "\BN3000_cvc1.xml"
        Dim myXmlReader As XmlReader = XmlReader.Create(archivo_Directorio)
        leerxmlCVC(myXmlReader)

        lblCVC1.BackColor = System.Drawing.Color.Gold
        lblCVC1.Enabled = False

        If (lblCVC2.BackColor = System.Drawing.Color.Gold) Then

            lblCVC2.BackColor = System.Drawing.Color.DarkGray
            lblCVC2.Enabled = True

        ElseIf (lblCVC3.BackColor = System.Drawing.Color.Gold) Then

            lblCVC3.BackColor = System.Drawing.Color.DarkGray
            lblCVC3.Enabled = True

        End If

        ' The warning stays visible after any filter choice; nothing in this code hides it.
        LblWarning.Visible = True

    End Sub

    Private Sub lblCVC2_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCVC2.Click

        Dim archivo_Directorio As String = System.Environment.CurrentDirectory + "\BN3000_cvc2.xml"
        Dim myXmlReader As XmlReader = XmlReader.Create(archivo_Directorio)
        leerxmlCVC(myXmlReader)

        lblCVC2.BackColor = System.Drawing.Color.Gold
        lblCVC2.Enabled = False

        If (lblCVC1.BackColor = System.Drawing.Color.Gold) Then

            lblCVC1.BackColor = System.Drawing.Color.DarkGray
            lblCVC1.Enabled = True

        ElseIf (lblCVC3.BackColor = System.Drawing.Color.Gold) Then

            lblCVC3.BackColor = System.Drawing.Color.DarkGray
            lblCVC3.Enabled = True

        End If

        LblWarning.Visible = True

    End Sub

    Private Sub lblCVC3_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCVC3.Click

        Dim archivo_Directorio As String = System.Environment.CurrentDirectory + "\BN3000_cvc3.xml"
        Dim myXmlReader As XmlReader = XmlReader.Create(archivo_Directorio)
        leerxmlCVC(myXmlReader)

        lblCVC3.BackColor = System.Drawing.Color.Gold
        lblCVC3.Enabled = False

        If (lblCVC1.BackColor = System.Drawing.Color.Gold) Then

            lblCVC1.BackColor = System.Drawing.Color.DarkGray
            lblCVC1.Enabled = True

        ElseIf (lblCVC2.BackColor = System.Drawing.Color.Gold) Then

            lblCVC2.BackColor = System.Drawing.Color.DarkGray
            lblCVC2.Enabled = True

        End If

        LblWarning.Visible = True

    End Sub

    ''' <summary>
    ''' Writes the three CVC user keys for whichever filter label is Gold; the back colour is the
    ''' only record of the choice. With no Gold label, or with the chosen file absent, nothing is
    ''' written and no message is shown.
    ''' </summary>
    Private Sub EscribirCVC_Values()


        Dim size_Array As Integer              'VARIABLE QUE ME CALCULA EL TAMAÑO DE LAS PSKEYS USR 9,10,11 SEGUN EL NUMERO DE DIGITOS
        Dim ruta_CVC As String

        'COMPROBAR SI LOS XMLs EXISTEN EN LA RUTA (CARPETA DE LA APP)
        If lblCVC1.BackColor = System.Drawing.Color.Gold Then
            ruta_CVC = System.Environment.CurrentDirectory + "\BN3000_cvc1.xml"
            If Dir(ruta_CVC) <> "" Then

                Dim reader As XmlReader = XmlReader.Create(ruta_CVC)    'CARGAR XML SELECCIONADO POR EL USUARIO.

                ' The file is read again here, so the device gets what the file holds at write
                ' time, not what was read when the label was clicked.
                leerxmlCVC(reader)                                      'RECORRER XML Y ALMACENAR SUS DATOS EN VARIABLES GLOBALES.

                'EN VARIABLES GLOBALES TENEMOS: cvc_xml_pskey9, cvc_xml_pskey10 Y cvc_xml_pskey11

                If cvc_xml_pskey9 = "0" Then         'COMPROBAR SI LA CADENA CVC QUE TENEMOS POR CADA PSKEY ANTERIOR ESTA VACIA
                    'SI ESTA VACIA TENEMOS QUE HACER PSCLEAR
                    TestEngine.psClear(TEHandler, PSKEY_USR9, PS_STORES_DEFAULT)

                Else
                    ' A text of exactly "0" clears the key and any other text is written. The
                    ' clear passes PSKEY_USR9 where the write passes user key PS_KEY_CVC_9; the
                    ' pairs for 9, 10 and 11 belong together in all three branches and must change
                    ' together.
                    rellenar_DataCVC(cvc_xml_pskey9)                   'CONVERTIR CADENA CVC EN ARRAY USHORT
                    ' Same count as rellenar_DataCVC computes; if one formula changes, the other
                    ' must change with it.
                    size_Array = Math.Ceiling(cvc_xml_pskey9.Length / 5) 'TAMAÑO DEL ARRAY DE DATOS QUE ME DEMANDA PSWRITEUSRVALUE
                    TestEngine.psWriteUsrValue(TEHandler, PS_KEY_CVC_9, size_Array, DataCVC)
                End If


                ' Each key is checked on its own, so one key may be cleared while the others are
                ' written. Keys are handled in the order 9, 10, 11.
                If cvc_xml_pskey10 = "0" Then
                    'SI ESTA VACIA TENEMOS QUE HACER PSCLEAR
                    TestEngine.psClear(TEHandler, PSKEY_USR10, PS_STORES_DEFAULT)
                Else
                    rellenar_DataCVC(cvc_xml_pskey10)                   'CONVERTIR CADENA CVC EN ARRAY USHORT
                    size_Array = Math.Ceiling(cvc_xml_pskey10.Length / 5) 'TAMAÑO DEL ARRAY DE DATOS QUE ME DEMANDA PSWRITEUSRVALUE
                    TestEngine.psWriteUsrValue(TEHandler, PS_KEY_CVC_10, size_Array, DataCVC)
                End If


                If cvc_xml_pskey11 = "0" Then
                    'SI ESTA VACIA TENEMOS QUE HACER PSCLEAR
                    TestEngine.psClear(TEHandler, PSKEY_USR11, PS_STORES_DEFAULT)
                Else
                    rellenar_DataCVC(cvc_xml_pskey11)                   'CONVERTIR CADENA CVC EN ARRAY USHORT
                    size_Array = Math.Ceiling(cvc_xml_pskey11.Length / 5) 'TAMAÑO DEL ARRAY DE DATOS QUE ME DEMANDA PSWRITEUSRVALUE
                    TestEngine.psWriteUsrValue(TEHandler, PS_KEY_CVC_11, size_Array, DataCVC)
                End If
            End If

        ElseIf lblCVC2.BackColor = System.Drawing.Color.Gold Then
            ruta_CVC = System.Environment.CurrentDirectory + "\BN3000_cvc2.xml"
            If Dir(ruta_CVC) <> "" Then

                Dim reader As XmlReader = XmlReader.Create(ruta_CVC)    'CARGAR XML SELECCIONADO POR EL USUARIO.

                leerxmlCVC(reader)                                      'RECORRER XML Y ALMACENAR SUS DATOS EN VARIABLES GLOBALES.

                'EN VARIABLES GLOBALES TENEMOS: cvc_xml_pskey9, cvc_xml_pskey10 Y cvc_xml_pskey11

                If cvc_xml_pskey9 = "0" Then         'COMPROBAR SI LA CADENA CVC QUE TENEMOS POR CADA PSKEY ANTERIOR ESTA VACIA
                    'SI ESTA VACIA TENEMOS QUE HACER PSCLEAR
                    TestEngine.psClear(TEHandler, PSKEY_USR9, PS_STORES_DEFAULT)

                Else
                    rellenar_DataCVC(cvc_xml_pskey9)                   'CONVERTIR CADENA CVC EN ARRAY USHORT
                    size_Array = Math.Ceiling(cvc_xml_pskey9.Length / 5) 'TAMAÑO DEL ARRAY DE DATOS QUE ME DEMANDA PSWRITEUSRVALUE
                    TestEngine.psWriteUsrValue(TEHandler, PS_KEY_CVC_9, size_Array, DataCVC)
                End If


                If cvc_xml_pskey10 = "0" Then
                    'SI ESTA VACIA TENEMOS QUE HACER PSCLEAR
                    TestEngine.psClear(TEHandler, PSKEY_USR10, PS_STORES_DEFAULT)

                Else
                    rellenar_DataCVC(cvc_xml_pskey10)                   'CONVERTIR CADENA CVC EN ARRAY USHORT
                    size_Array = Math.Ceiling(cvc_xml_pskey10.Length / 5) 'TAMAÑO DEL ARRAY DE DATOS QUE ME DEMANDA PSWRITEUSRVALUE
                    TestEngine.psWriteUsrValue(TEHandler, PS_KEY_CVC_10, size_Array, DataCVC)
                End If


                If cvc_xml_pskey11 = "0" Then
                    'SI ESTA VACIA TENEMOS QUE HACER PSCLEAR
                    TestEngine.psClear(TEHandler, PSKEY_USR11, PS_STORES_DEFAULT)

                Else
                    rellenar_DataCVC(cvc_xml_pskey11)                   'CONVERTIR CADENA CVC EN ARRAY USHORT
                    size_Array = Math.Ceiling(cvc_xml_pskey11.Length / 5) 'TAMAÑO DEL ARRAY DE DATOS QUE ME DEMANDA PSWRITEUSRVALUE
                    TestEngine.psWriteUsrValue(TEHandler, PS_KEY_CVC_11, size_Array, DataCVC)
                End If
            End If

        ElseIf lblCVC3.BackColor = System.Drawing.Color.Gold Then
            ruta_CVC = System.Environment.CurrentDirectory + "\BN3000_cvc3.xml"
            If Dir(ruta_CVC) <> "" Then

                Dim reader As XmlReader = XmlReader.Create(ruta_CVC)    'CARGAR XML SELECCIONADO POR EL USUARIO.

                leerxmlCVC(reader)                                      'RECORRER XML Y ALMACENAR SUS DATOS EN VARIABLES GLOBALES.

                'EN VARIABLES GLOBALES TENEMOS: cvc_xml_pskey9, cvc_xml_pskey10 Y cvc_xml_pskey11

                If cvc_xml_pskey9 = "0" Then         'COMPROBAR SI LA CADENA CVC QUE TENEMOS POR CADA PSKEY ANTERIOR ESTA VACIA
                    'SI ESTA VACIA TENEMOS QUE HACER PSCLEAR
                    TestEngine.psClear(TEHandler, PSKEY_USR9, PS_STORES_DEFAULT)

                Else
                    rellenar_DataCVC(cvc_xml_pskey9)                   'CONVERTIR CADENA CVC EN ARRAY USHORT
                    size_Array = Math.Ceiling(cvc_xml_pskey9.Length / 5) 'TAMAÑO DEL ARRAY DE DATOS QUE ME DEMANDA PSWRITEUSRVALUE
                    TestEngine.psWriteUsrValue(TEHandler, PS_KEY_CVC_9, size_Array, DataCVC)
                End If


                If cvc_xml_pskey10 = "0" Then
                    'SI ESTA VACIA TENEMOS QUE HACER PSCLEAR
                    TestEngine.psClear(TEHandler, PSKEY_USR10, PS_STORES_DEFAULT)

                Else
                    rellenar_DataCVC(cvc_xml_pskey10)                   'CONVERTIR CADENA CVC EN ARRAY USHORT
                    size_Array = Math.Ceiling(cvc_xml_pskey10.Length / 5) 'TAMAÑO DEL ARRAY DE DATOS QUE ME DEMANDA PSWRITEUSRVALUE
                    TestEngine.psWriteUsrValue(TEHandler, PS_KEY_CVC_10, size_Array, DataCVC)
                End If


                If cvc_xml_pskey11 = "0" Then
                    'SI ESTA VACIA TENEMOS QUE HACER PSCLEAR
                    TestEngine.psClear(TEHandler, PSKEY_USR11, PS_STORES_DEFAULT)

                Else
                    rellenar_DataCVC(cvc_xml_pskey11)                   'CONVERTIR CADENA CVC EN ARRAY USHORT
                    size_Array = Math.Ceiling(cvc_xml_pskey11.Length / 5) 'TAMAÑO DEL ARRAY DE DATOS QUE ME DEMANDA PSWRITEUSRVALUE
                    TestEngine.psWriteUsrValue(TEHandler, PS_KEY_CVC_11, size_Array, DataCVC)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Turns a CVC string into the word buffer DataCVC. The string is read as groups of four hex
    ''' digits, five characters apart, with one separator character between groups; the last group
    ''' may or may not have one. Example: "0A1B 2C3D" has length 9, so Ceiling(9 / 5) = 2 words,
    ''' read from offsets 0 and 5 as &amp;H0A1B = 2587 and &amp;H2C3D = 11325.
    ''' </summary>
    Private Sub rellenar_DataCVC(ByVal cadena As String)

        ' This count must match the size EscribirCVC_Values passes to psWriteUsrValue, which uses
        ' the same Ceiling(Length / 5) formula.
        Dim numArray As Integer = Math.Ceiling(cadena.Length / 5)

        ' ReDim without Preserve drops the previous key's words, so DataCVC only ever holds the
        ' key being written.
        ReDim DataCVC(0 To (numArray - 1))

        Dim i As Integer
        For i = 0 To (numArray - 1)
            ' The separator at offset i * 5 + 4 is never read, so any single character can serve
            ' as separator.
            ' Val reads four hex digits as a signed 16-bit value, so the mask gives back 8000..FFFF.
            DataCVC(i) = Val("&H" + cadena.Substring(i * 5, 4)) And &HFFFF 'CONVERTIMOS DE STRING A INTERGER 
        Next i

    End Sub

    ''' <summary>
    ''' Copies the text of PSKEY_USR09, PSKEY_USR10 and PSKEY_USR11 into the cvc_xml_pskey fields. A
    ''' key missing from the file leaves its field holding the value from the last file read. If an
    ''' element appears twice, the later one wins. The reader is closed when done.
    ''' </summary>
    Private Sub leerxmlCVC(ByVal reader As XmlReader)

        ' ReadEndElement leaves the reader on the next node, so a start tag there is taken before
        ' reading on.
        Do While reader.IsStartElement() OrElse reader.Read
            Dim elemento As String = reader.Name
            Select Case elemento


                Case "PSKEY_USR09"
                    ' The element must hold only text; ReadEndElement throws if any other node
                    ' follows the text.
                    reader.ReadStartElement("PSKEY_USR09")
                    cvc_xml_pskey9 = reader.ReadString
                    reader.ReadEndElement()

                Case "PSKEY_USR10"
                    reader.ReadStartElement("PSKEY_USR10")
                    cvc_xml_pskey10 = reader.ReadString
                    reader.ReadEndElement()

                Case "PSKEY_USR11"
                    reader.ReadStartElement("PSKEY_USR11")
                    cvc_xml_pskey11 = reader.ReadString
                    reader.ReadEndElement()

                Case Else
                    reader.Read()
            End Select
        Loop
        reader.Close()

    End Sub

    ''' <summary>
    ''' Loads pilot/copilot preset values into txtPIN and the trackbars. Each value must parse as an
    ''' integer within its TrackBar's Minimum..Maximum; otherwise CInt or the Value setter throws,
    ''' and the elements after it are not loaded. The reader is closed when done.
    ''' </summary>
    Private Sub leerxmlPiloto_Copiloto(ByVal reader As XmlReader, ByVal readerCVC As XmlReader, ByVal i As Short)

        Do While reader.IsStartElement() OrElse reader.Read

            Dim elemento As String = reader.Name

            Select Case elemento

                Case "BN3000PIN_MOVIL"
                    reader.ReadStartElement("BN3000PIN_MOVIL")
                    txtPIN.Text = reader.ReadString
                    reader.ReadEndElement()

                Case "VOLUMEN_PELVEVO"
                    reader.ReadStartElement("VOLUMEN_PELVEVO")
                    barVolumen_PELVEVO.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "VOLUMEN_HF"
                    reader.ReadStartElement("VOLUMEN_HF")
                    barVolumen_HF.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "VOLUMEN_TONO"
                    reader.ReadStartElement("VOLUMEN_TONO")
                    barVolumen_Tono.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "VOLUMEN_SIDETONE"
                    reader.ReadStartElement("VOLUMEN_SIDETONE")
                    barSIDETONE.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "VOLUMEN_VOX"
                    reader.ReadStartElement("VOLUMEN_VOX")
                    barVox.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "VOLUMEN_MIC_GAIN"
                    reader.ReadStartElement("VOLUMEN_MIC_GAIN")
                    barMIC_GAIN.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "VOLUMEN_TOTAL_GAIN"
                    reader.ReadStartElement("VOLUMEN_TOTAL_GAIN")
                    barTotal_gain.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case Else
                    reader.Read()
            End Select
        Loop
        reader.Close()

    End Sub

    ''' <summary>
    ''' Loads a radio preset into the same trackbars the pilot layout uses, under other element
    ''' names: GAIN_MIC_RADIO_R into barVolumen_PELVEVO, VOLUMEN_AUX_R into barVolumen_HF,
    ''' GAIN_ENT_AUX_R into barMIC_GAIN and VOLUMEN_RADIO_R into barSIDETONE. Only this layout sets
    ''' barSonidos.
    ''' </summary>
    Private Sub leerxmlRadio(ByVal reader As XmlReader, ByVal readerCVC As XmlReader, ByVal i As Short)

        Do While reader.IsStartElement() OrElse reader.Read
            Dim elemento As String = reader.Name
            Select Case elemento

                Case "BN3000PIN_MOVIL"

                    reader.ReadStartElement("BN3000PIN_MOVIL")
                    txtPIN.Text = reader.ReadString
                    reader.ReadEndElement()

                Case "GAIN_MIC_RADIO_R"

                    reader.ReadStartElement("GAIN_MIC_RADIO_R")
                    barVolumen_PELVEVO.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "VOLUMEN_AUX_R"
                    reader.ReadStartElement("VOLUMEN_AUX_R")
                    barVolumen_HF.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "GAIN_ENT_AUX_R"
                    reader.ReadStartElement("GAIN_ENT_AUX_R")
                    barMIC_GAIN.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "VOLUMEN_RADIO_R"
                    reader.ReadStartElement("VOLUMEN_RADIO_R")
                    barSIDETONE.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case "VOLUMEN_SONIDOS_R"
                    reader.ReadStartElement("VOLUMEN_SONIDOS_R")
                    barSonidos.Value = CInt(reader.ReadString)
                    reader.ReadEndElement()

                Case Else
                    reader.Read()

            End Select
        Loop
        reader.Close()

    End Sub

    ''' <summary>
    ''' Compares the version published in the loaded page with lblVersion. The id "CVC_piloto" gets
    ''' the PC prefix and every other id gets the RL prefix. Nothing happens while WebBrowser1 has
    ''' no document.
    ''' </summary>
    Private Function getDFUversion(ByVal id As String) As Integer

        If Not WebBrowser1.Document Is Nothing Then

            Dim e As HtmlElement = WebBrowser1.Document.GetElementById(id)
            Dim cadena As String

            Select Case id
                Case "CVC_piloto"
                    cadena = "BN3000 PC v_"
                Case Else
                    cadena = "BN3000 RL v_"
            End Select

            If e IsNot Nothing Then
                ' Any difference shows the notice and the download link, including a published
                ' version older than the one shown.
                If lblVersion.Text <> (cadena + e.InnerText) Then

                    lblrecentCVC.Visible = True
                    lblrecentCVC.Text = lblrecentCVC.Text + ": " + (cadena + e.InnerText)
                    linkDFU.Visible = True
                    ' The link covers the first 8 characters of the label text.
                    linkDFU.Links.Add(0, 8, "www.vendor.example/soft/soft.html")

                Else

                    lblrecentCVC.Visible = False
                    linkDFU.Visible = False

                End If
            Else
                ' A loaded page without the element counts as an error, not as "no update".
                Throw New ArgumentException("No ELEMENT with an ID of " + id + " exists. Contact with Example Audio")
            End If
        End If

    End Function


    Private Sub linkDFU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linkDFU.Click

    End Sub

    ''' <summary>
    ''' Only LinkData starting with "www" goes to Process.Start, which opens it with the shell's
    ''' default handler; any other value is only shown in a message box.
    ''' </summary>
    Private Sub linkDFU_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkDFU.LinkClicked

        ' Determine which link was clicked within the LinkLabel.
        Me.linkDFU.Links(linkDFU.Links.IndexOf(e.Link)).Visited = True

        ' Display the appropriate link based on the value of the 
        ' LinkData property of the Link object.
        Dim target As String = CStr(e.Link.LinkData)

        ' If the value looks like a URL, navigate to it.
        ' Otherwise, display it in a message box.
        If Not (target Is Nothing) AndAlso target.StartsWith("www") Then

            System.Diagnostics.Process.Start(target)

        Else
            MessageBox.Show("Item clicked: " & target)

        End If
    End Sub

    Private Sub lblhelpCVC1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblhelpCVC1.LinkClicked

        MessageBox.Show("Cancelación Ruido 100% - Noise Cancellation 100%" + vbCr + "Cancelación Eco 80% - Acoustic Echo Canceller 80%" + vbCr + "Sin Ecualización - EQ. bypass", "Datos del Filtro", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub lblhelpCVC2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblhelpCVC2.LinkClicked

        MessageBox.Show("Cancelación Ruido 90% - Noise Cancellation 90%" + vbCr + "Cancelación Eco 50% - Acoustic Echo Canceller 50%" + vbCr + "Ecualización paso de banda - EQ. Bandpass", "Datos del Filtro", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub lblhelpCVC3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblhelpCVC3.LinkClicked

        MessageBox.Show("Cancelación Ruido 80% - Noise Cancellation 80%" + vbCr + "Cancelación Eco 100% - Acoustic Echo Canceller 100%" + vbCr + "Equalización Realce de Grabes - EQ. Bass Enhancement", "Datos del Filtro", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Makes filter 1 the selection and resets the other two, whatever was chosen before.
    ''' </summary>
    Private Sub predeterminarCVC()

        Dim archivo_Directorio As String = System.Environment.CurrentDirectory + "\BN3000_cvc1.xml"
        Dim myXmlReader As XmlReader = XmlReader.Create(archivo_Directorio)
        leerxmlCVC(myXmlReader)

        lblCVC1.BackColor = System.Drawing.Color.Gold
        lblCVC1.Enabled = False
        lblCVC2.BackColor = System.Drawing.Color.DarkGray
        lblCVC2.Enabled = True
        lblCVC3.BackColor = System.Drawing.Color.DarkGray
        lblCVC3.Enabled = True
        LblWarning.Visible = True
    End Sub

    ''' <summary>
    ''' Unlocking the gain bars needs confirmation; locking them again does not.
    ''' </summary>
    Private Sub pic_lock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_lock.Click

        Dim resp As MsgBoxResult = MsgBox(My.Resources.Resource.MSG_UNLOCK_1 + vbCr + My.Resources.Resource.MSG_UNLOCK_2, MsgBoxStyle.YesNo, My.Resources.Resource.MSG_ATENCION)
        If resp = vbYes Then
            barMIC_GAIN.Enabled = True
            barTotal_gain.Enabled = True
            Val_Mic_Gain.BackColor = System.Drawing.Color.Transparent
            Val_Mic_Gain.ForeColor = System.Drawing.Color.FromArgb(192, 255, 255)
            Val_Total_Gain.BackColor = System.Drawing.Color.Transparent
            Val_Total_Gain.ForeColor = System.Drawing.Color.FromArgb(192, 255, 255)
            pic_unlock.Visible = True
            pic_lock.Visible = False
        End If

    End Sub

    Private Sub pic_unlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pic_unlock.Click
        barMIC_GAIN.Enabled = False
        barTotal_gain.Enabled = False
        Val_Mic_Gain.BackColor = System.Drawing.Color.DarkGray
        Val_Mic_Gain.ForeColor = System.Drawing.Color.Gainsboro
        Val_Total_Gain.BackColor = System.Drawing.Color.DarkGray
        Val_Total_Gain.ForeColor = System.Drawing.Color.Gainsboro
        pic_unlock.Visible = False
        pic_lock.Visible = True

    End Sub

    ''' <summary>
    ''' Marks the stored preset that leerPresetPC reports as matching. Presets are checked from 0 to
    ''' 3, and each match turns the others gray, so when several match, the highest number wins.
    ''' With no match, the buttons keep their colours.
    ''' </summary>
    Private Sub compararPresetPC()

        Dim ruta_preset As String

        '-----PILOTO

        ruta_preset = System.Environment.CurrentDirectory + "\BN3000_preset0.xml"
        ' A missing file is not opened and leaves the colours unchanged.
        If (Dir(ruta_preset) <> "" AndAlso (leerPresetPC(XmlReader.Create(ruta_preset)))) Then
            btnPredeterminar0.BackColor = System.Drawing.Color.Gold
            btnPredeterminar1.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar2.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar3.BackColor = System.Drawing.Color.DarkGray
        End If

        ruta_preset = System.Environment.CurrentDirectory + "\BN3000_preset1.xml"
        If (Dir(ruta_preset) <> "" AndAlso (leerPresetPC(XmlReader.Create(ruta_preset)))) Then
            btnPredeterminar1.BackColor = System.Drawing.Color.Gold
            btnPredeterminar0.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar2.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar3.BackColor = System.Drawing.Color.DarkGray
        End If

        ruta_preset = System.Environment.CurrentDirectory + "\BN3000_preset2.xml"
        If (Dir(ruta_preset) <> "" AndAlso (leerPresetPC(XmlReader.Create(ruta_preset)))) Then
            btnPredeterminar2.BackColor = System.Drawing.Color.Gold
            btnPredeterminar1.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar0.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar3.BackColor = System.Drawing.Color.DarkGray
        End If

        ruta_preset = System.Environment.CurrentDirectory + "\BN3000_preset3.xml"
        If (Dir(ruta_preset) <> "" AndAlso (leerPresetPC(XmlReader.Create(ruta_preset)))) Then
            btnPredeterminar3.BackColor = System.Drawing.Color.Gold
            btnPredeterminar1.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar2.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar0.BackColor = System.Drawing.Color.DarkGray
        End If

    End Sub


    ''' <summary>
    ''' Same pass as compararPresetPC, with leerPresetRL deciding each match.
    ''' </summary>
    Private Sub compararPresetRL()

        Dim ruta_preset As String

        '-----PILOTO

        ruta_preset = System.Environment.CurrentDirectory + "\BN3000_preset0.xml"
        ' A missing file is not opened and leaves the colours unchanged.
        If (Dir(ruta_preset) <> "" AndAlso (leerPresetRL(XmlReader.Create(ruta_preset)))) Then
            btnPredeterminar0.BackColor = System.Drawing.Color.Gold
            btnPredeterminar1.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar2.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar3.BackColor = System.Drawing.Color.DarkGray
        End If

        ruta_preset = System.Environment.CurrentDirectory + "\BN3000_preset1.xml"
        If (Dir(ruta_preset) <> "" AndAlso (leerPresetRL(XmlReader.Create(ruta_preset)))) Then
            btnPredeterminar1.BackColor = System.Drawing.Color.Gold
            btnPredeterminar0.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar2.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar3.BackColor = System.Drawing.Color.DarkGray
        End If

        ruta_preset = System.Environment.CurrentDirectory + "\BN3000_preset2.xml"
        If (Dir(ruta_preset) <> "" AndAlso (leerPresetRL(XmlReader.Create(ruta_preset)))) Then
            btnPredeterminar2.BackColor = System.Drawing.Color.Gold
            btnPredeterminar1.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar0.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar3.BackColor = System.Drawing.Color.DarkGray
        End If

        ruta_preset = System.Environment.CurrentDirectory + "\BN3000_preset3.xml"
        If (Dir(ruta_preset) <> "" AndAlso (leerPresetRL(XmlReader.Create(ruta_preset)))) Then
            btnPredeterminar3.BackColor = System.Drawing.Color.Gold
            btnPredeterminar1.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar2.BackColor = System.Drawing.Color.DarkGray
            btnPredeterminar0.BackColor = System.Drawing.Color.DarkGray
        End If

    End Sub

#End Region

End Class
