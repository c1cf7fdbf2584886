' Checks whether a preset's XML agrees with the current form controls. leerPresetPC compares the
' PC volume tags, and leerPresetRL compares the PIN and radio tags. Each walks the reader node by
' node and compares the text of every recognised element with a slider value or the PIN box. A
' mismatch only clears the result flag, and scanning continues to the end, so the result is True
' only when every recognised tag present agrees; absent tags are never checked. Both functions
' close the reader they receive.
Imports BluePelvevo3000.Globales
Imports System.Xml
Imports System.Xml.XPath

Partial Public Class frmBNConfig
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
#End Region

#Region "Métodos"
  ''' <summary>
  ''' Apareo has the three TipoModulo names plus Movil. With no explicit values, members count from
  ''' 0, so Apareo.Radio and TipoModulo.Radio are both 2.
  ''' </summary>
  Friend Enum Apareo
    Piloto
    Copiloto
    Radio
    Movil
  End Enum

  Friend Enum TipoModulo
    Piloto
    Copiloto
    Radio
  End Enum

  Friend Enum TipoTexto
    Numerico
    Alfanumerico
    Hexadecimal
  End Enum

  Friend Enum TipoTransmision
    Libre
    Prioridad
    Privada
  End Enum

  ''' <summary>
  ''' Returns True for a document with no recognised tags. CDbl throws if a tag's text is not a
  ''' number under the current culture, so a malformed preset raises an exception rather than
  ''' returning False.
  ''' </summary>
  Public Function leerPresetPC(reader As XmlReader) As Boolean

    Dim coincide As Boolean = True
    ' ReadEndElement leaves the reader on the next node, so a start tag there is taken before
    ' reading on.
    While (reader.IsStartElement() OrElse reader.Read())
      Select Case (reader.Name)
        Case "VOLUMEN_PELVEVO"
          reader.ReadStartElement("VOLUMEN_PELVEVO")
          ' On a match, ReadEndElement consumes the closing tag. On a mismatch, such as text 12
          ' against a slider at 15, the reader stays on that end tag, where IsStartElement is
          ' false, so the loop's Read steps past it.
          If barVolumen_PELVEVO.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "VOLUMEN_HF"
          reader.ReadStartElement("VOLUMEN_HF")
          If barVolumen_HF.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "VOLUMEN_TONO"
          reader.ReadStartElement("VOLUMEN_TONO")
          If barVolumen_Tono.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "VOLUMEN_SIDETONE"
          reader.ReadStartElement("VOLUMEN_SIDETONE")
          If barSIDETONE.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "VOLUMEN_VOX"
          reader.ReadStartElement("VOLUMEN_VOX")
          If barVox.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "VOLUMEN_MIC_GAIN"
          reader.ReadStartElement("VOLUMEN_MIC_GAIN")
          If barMIC_GAIN.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "VOLUMEN_TOTAL_GAIN"
          reader.ReadStartElement("VOLUMEN_TOTAL_GAIN")
          If barTotal_gain.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case Else
          ' Unrecognised nodes, the root element included, are stepped over one at a time, so a
          ' known tag at any depth is still reached.
          reader.Read()
      End Select
    End While
    reader.Close()

    Return coincide

  End Function

  ''' <summary>
  ''' Uses the same walk as leerPresetPC over a different tag set; barSonidos is the one slider here
  ''' that leerPresetPC never checks.
  ''' </summary>
  Public Function leerPresetRL(reader As XmlReader) As Boolean

    Dim coincide As Boolean = True
    While (reader.IsStartElement() OrElse reader.Read())
      Select Case (reader.Name)
        Case "BN3000PIN_MOVIL"
          reader.ReadStartElement("BN3000PIN_MOVIL")
          ' The PIN is compared as text, so "0123" does not match "123", whereas CDbl makes a
          ' numeric tag of "05" equal a slider at 5.
          If txtPIN.Text <> reader.ReadString Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        ' Radio tags reuse the PC sliders: radio mic gain is checked against barVolumen_PELVEVO, aux
        ' volume against barVolumen_HF, aux input gain against barMIC_GAIN and radio volume
        ' against barSIDETONE.
        Case "GAIN_MIC_RADIO_R"
          reader.ReadStartElement("GAIN_MIC_RADIO_R")
          If barVolumen_PELVEVO.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "VOLUMEN_AUX_R"
          reader.ReadStartElement("VOLUMEN_AUX_R")
          If barVolumen_HF.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "GAIN_ENT_AUX_R"
          reader.ReadStartElement("GAIN_ENT_AUX_R")
          If barMIC_GAIN.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "VOLUMEN_RADIO_R"
          reader.ReadStartElement("VOLUMEN_RADIO_R")
          If barSIDETONE.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case "VOLUMEN_SONIDOS_R"
          reader.ReadStartElement("VOLUMEN_SONIDOS_R")
          If barSonidos.Value <> CDbl(reader.ReadString) Then
            coincide = False
          Else
            reader.ReadEndElement()
          End If
        Case Else
          reader.Read()
      End Select
    End While
    reader.Close()

    Return coincide

  End Function

#End Region

End Class
