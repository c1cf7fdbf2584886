' Sets up the main configuration window for a device reached over USB, along with the program's
' entry point, its fixed settings and the state the form shares. Main runs the message loop on the
' form's default instance. The constants hold error texts, combinable storage flags, device paths
' and timing values. The fields hold the Bluetooth device address split into its parts, buffers
' for data read or written, and paired tables that turn an index into a gain level. The
' constructor turns on transparent back colour before it sets that colour, and only then builds
' the controls.
Imports System.Runtime.InteropServices
Imports BluePelvevo3000.ModCsrUsb
Imports System.Xml.XPath
Imports System.Resources
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBNConfig
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These controls are declared WithEvents so that event handlers can attach to them with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents LogoPelvevo As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BatLevel As System.Windows.Forms.ProgressBar
    Friend WithEvents panelBotones As System.Windows.Forms.Panel
    Friend WithEvents btnConectar As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnDescon As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnSet As System.Windows.Forms.Button
    Friend WithEvents txtPIN As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents panelAparear As System.Windows.Forms.Panel

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread, so Main keeps this
    ''' attribute.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' My.Forms returns the project's default instance of this form, so the whole program runs
        ' for as long as this one window is open.
        Application.Run(My.Forms.frmBNConfig)
    End Sub

#Region "Constants"
    'CONSTANTES

    'Mensajes de error
    Friend Const msgDeviceNotReady As String = "Dispositivo no listo"
    ''' <summary>
    ''' The trailing space in each failure text lets a caller append the name of the item that
    ''' failed.
    ''' </summary>
    Friend Const msgReadFail As String = "Error leyendo "
    Friend Const msgWriteFail As String = "Error escribiendo "
    Friend Const msgBTFail As String = "Dirección Bluetooth no válida "

    'Opciones de configuración adaptadores
    'Los siguientes valores son para el comando PS_StoresTo
    Friend Const PS_STORES_DEFAULT As Integer = &H0
    ''' <summary>
    ''' Each single-letter flag is one bit, and the combined constants are bitwise ORs of them: FR
    ''' is 2 Or 4 = 6, IF is 1 Or 2 = 3, and IFR is 1 Or 2 Or 4 = 7.
    ''' </summary>
    Friend Const PS_STORES_I As Integer = &H1
    Friend Const PS_STORES_F As Integer = &H2
    Friend Const PS_STORES_R As Integer = &H4
    Friend Const PS_STORES_T As Integer = &H8
    Friend Const PS_STORES_FR As Integer = &H6
    Friend Const PS_STORES_IF As Integer = &H3
    Friend Const PS_STORES_IFR As Integer = &H7

    'Constantes para tipos de transporte

    Friend Const transportUSB As Integer = &H2

    'Nombre de los dispositivos. 
    Friend Const Device0 As String = "\\.\csr0"
    ''' <summary>
    ''' These are Win32 device paths of the form \\.\name, numbered 0 to 2, which are opened to
    ''' reach the adapter.
    ''' </summary>
    Friend Const Device1 As String = "\\.\csr1"
    Friend Const Device2 As String = "\\.\csr2"

    Friend Const usbTimeOut As Integer = 7500
    Friend Const PELVEVO_OUI As Integer = 7463
    Friend Const CSR_OUI As Integer = 603

#End Region


#Region "Public Variable"
    'VARIABLES

    'Manejador de transporte
    Friend TEHandler As Integer

    'PSKEY_Bluetooth_Device_Address
    ' Lower Address Part
    Friend LAP As UInt32

    ' Upper Address Part
    Friend UAP As Byte

    ' Non Significant Address Part
    Friend NAP As UInt16

    'Tamaño de la información leida/escrita
    Friend Leng As UInt16

    'Contenido de la información leida/escrita
    Friend Data(19) As UInt16
    ''' <summary>
    ''' Data is declared with an upper bound of 19, so it holds 20 words. DataCVC below has an upper
    ''' bound of 60, so it holds 61.
    ''' </summary>
    Friend Resultado As Integer

    'Contenido de las claves dedicadas al CVC
    Friend DataCVC(60) As UInt16

    'EventArgs
    Friend e As New EventArgs
    ''' <summary>
    ''' Both device markers start at zero until other code changes them.
    ''' </summary>
    Friend nuevo_dispositivo As Short = 0


    Friend tipo_dispositivo As Short = 0

    Friend cvc_pskey As String
    Friend cvc_pskey9 As String
    Friend cvc_pskey10 As String
    Friend cvc_pskey11 As String

    Friend cvc_xml_pskey9 As String
    Friend cvc_xml_pskey10 As String
    Friend cvc_xml_pskey11 As String

    ''' <summary>
    ''' Each text table lines up index by index with the numeric table of the same name below, and
    ''' every pair has the same length. For example, Total_gain index 2 gives the label "9,5 dB" and
    ''' the value 9.5. The labels use a comma as the decimal mark, so they are for display only and
    ''' are not meant to be parsed.
    ''' </summary>
    Friend tabla_SideTone_Vox() As String = New String() {"-90 dB", "-84 dB", "-78 dB", "-72 dB", "-66 dB", "-60 dB", "-54 dB", "-48 dB", "-42 dB", "-36 dB", "-30 dB", "-24 dB", "-18 dB", "-12 dB", "-6 dB", "-1 dB"}
    Friend tabla_Total_gain() As String = New String() {"0 dB", "6 dB", "9,5 dB", "12 dB", "15,5 dB", "18 dB", "21,5 dB", "24 dB", "27,5 dB", "30 dB", "33,5 dB", "36 dB", "39,5 dB", "42 dB", "45,5 dB", "48 dB"}
    Friend tabla_Mic_gain() As String = New String() {"-45,0 dB", "-41,5 dB", "-39,0 dB", "-35,5 dB", "-33,0 dB", "-29,5 dB", "-27,0 dB", "-23,5 dB", "-21,0 dB", "-18,0 dB", "-15,0 dB", "-12,0 dB", "-9,0 dB", "-6,0 dB", "-3,0 dB", "0,0 dB", "3,5 dB", "6,0 dB", "9,5 dB", "12,0 dB", "15,5 dB", "18,0 dB", "21,5 dB"}
    Friend tabla_Volumen() As String = New String() {"-33,0 dB", "-27,0 dB", "-21,0 dB", "-15,0 dB", "-12,0 dB", "-9,0 dB", "-6,0 dB", "-3,0 dB", "0,0 dB", "3,5 dB", "6,0 dB", "9,5 dB", "12,0 dB", "15,5 dB", "18,0 dB", "21,5 dB"}
    Friend tabla_Tone_Gain() As String = New String() {"-4,0 dB", "-2,0 dB", "0,9 dB", "3,1 dB", "5,6 dB", "8,6 dB", "11,2 dB", "13,5 dB", "16,3 dB", "18,8 dB", "21,4 dB", "24,0 dB"}
    Friend tabla_Sonidos() As String = New String() {"-84 dB", "-80 dB", "-78 dB", "-72 dB", "-66 dB", "-60 dB", "-54 dB", "-48 dB", "-42 dB", "-36 dB", "-30 dB", "-24 dB", "-18 dB", "-12 dB", "-6 dB", "-1 dB"}

    Friend tabla_valores_SideTone_Vox() As Double = New Double() {-90, -84, -78, -72, -66, -60, -54, -48, -42, -36, -30, -24, -18, -12, -6, -1}
    Friend tabla_valores_Total_gain() As Double = New Double() {0, 6.0, 9.5, 12.0, 15.5, 18.0, 21.5, 24.0, 27.5, 30.0, 33.5, 36.0, 39.5, 42.0, 45.5, 48.0}
    ''' <summary>
    ''' Mic_gain is the longest table, with 23 entries. Tone_Gain has 12, and the rest have 16, so
    ''' an index that is valid for one table can overflow another.
    ''' </summary>
    Friend tabla_valores_Mic_gain() As Double = New Double() {-45.0, -41.5, -39.0, -35.5, -33.0, -29.5, -27.0, -23.5, -21.0, -18.0, -15.0, -12.0, -9.0, -6.0, -3.0, 0.0, 3.5, 6.0, 9.5, 12.0, 15.5, 18.0, 21.5}
    Friend tabla_valores_Volumen() As Double = New Double() {-33, -27, -21, -15, -12, -9, -6, -3, 0, 3.5, 6.0, 9.5, 12.0, 15.5, 18.0, 21.5}
    Friend tabla_valores_Tone_Gain() As Double = New Double() {-4.0, -2.0, 0.9, 3.1, 5.6, 8.6, 11.2, 13.5, 16.3, 18.8, 21.4, 24.0}
    Friend tabla_valores_Sonidos() As Double = New Double() {-84, -80, -78, -72, -66, -60, -54, -48, -42, -36, -30, -24, -18, -12, -6, -1}

    'Valores actuales

    Friend valor_vol_pelvevo As Integer
    Friend valor_sidetone As Integer
    Friend valor_VOX As Integer
    Friend valor_HF As Integer
    Friend valor_MIC As Integer
    Friend valor_TOTAL As Integer
    Friend valor_vol_tono As Integer

#End Region

    ''' <summary>
    ''' The back colour can be set to Transparent only after the SupportsTransparentBackColor style
    ''' is enabled. Without it, Windows Forms throws an ArgumentException, so these two lines must
    ''' stay in this order.
    ''' </summary>
    Public Sub New()
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, not during finalization, and only
        ' if the container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
