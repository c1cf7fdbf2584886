''' <summary>
''' Module members are implicitly Shared and can be used without the module name anywhere in the
''' namespace. With no access modifier the module is Friend, so nothing here is visible outside the
''' assembly.
''' </summary>
Module PS_Keys


    ''' <summary>
    ''' Module fields have one copy for the whole process. None is assigned here, so each stays
    ''' Nothing until set, and code that reads one earlier gets Nothing.
    ''' </summary>
    Friend Dir_DFU_files As String
    ''' <summary>
    ''' Like Dir_DFU_files, this is a Friend String with no initializer. Any code in the assembly
    ''' may assign it, and every later reader gets whatever was assigned last.
    ''' </summary>
    Friend Dir_Claves As String
    ''' <summary>
    ''' Set and read on its own: nothing in the module copies one Dir_ field into another or derives
    ''' one from another.
    ''' </summary>
    Friend Dir_Archivos As String
    ''' <summary>
    ''' Dir_Test is a field, not a constant, so unlike the Const members below it, its value can
    ''' change while the program runs.
    ''' </summary>
    Friend Dir_Test As String
    ''' <summary>
    ''' Dir_DFU_program and Dir_DFU_files are two separate fields. Assigning one leaves the other
    ''' unchanged, so code that needs both must set both.
    ''' </summary>
    Friend Dir_DFU_program As String


    ' Bateria 
    Friend Const ESTADO_BATERIA As Integer = &H7FFF
    ' PAIRING
    Friend Const PS_KEY_PIN_PAIRING = &H0  ' pareable o no 0 y el pin 4 digitos
    ''' <summary>
    ''' PSKLCB also has the value 1. Select Case runs only the first Case that matches, so branches
    ''' that list this constant and PSKLCB separately would never reach the second of them.
    ''' </summary>
    Friend Const PS_KEY_PIN_CONNECT = &H1
    ' audio
    Friend Const PS_KEY_VOLUMEN_TONO As Integer = &H2
    ''' <summary>
    ''' The audio keys run in steps of one from PS_KEY_VOLUMEN_TONO (2) to PS_KEY_VOX (7). No number
    ''' between them is free, so a new key in this group needs a value past the highest one in use.
    ''' </summary>
    Friend Const PS_KEY_VOLUMEN_HF As Integer = &H3
    ''' <summary>
    ''' &amp;H4 is 4, the last of the three volume keys at 2, 3 and 4.
    ''' </summary>
    Friend Const PS_KEY_VOLUMEN_PELVEVO As Integer = &H4
    Friend Const PS_KEY_SIDETONE As Integer = &H5
    Friend Const PS_KEY_MIC_GAIN As Integer = &H6
    ''' <summary>
    ''' Key 7 carries two names, this one and PS_KEY_SONIDOS on the next line. Searching calling
    ''' code for one name finds only the uses written with that name, not every use of key 7.
    ''' </summary>
    Friend Const PS_KEY_VOX As Integer = &H7
    ''' <summary>
    ''' Same value as PS_KEY_VOX, so both names address key 7. A value written through one name is
    ''' what the other reads back, so check the other before changing either number.
    ''' </summary>
    Friend Const PS_KEY_SONIDOS As Integer = &H7
    ''' <summary>
    ''' &amp;H8 is 8, the last audio key. The CVC keys follow from 9 with no gap.
    ''' </summary>
    Friend Const PS_KEY_TOTAL_GAIN As Integer = &H8


    ' cvc
    Friend Const PS_KEY_CVC_9 As Integer = &H9
    ''' <summary>
    ''' &amp;HA is 10, so the numeric suffix of each CVC name equals its value in decimal.
    ''' </summary>
    Friend Const PS_KEY_CVC_10 As Integer = &HA
    ''' <summary>
    ''' &amp;HB is 11, the last CVC key. PS_KEY_REMOTO_ADDR follows at &amp;HC, which is 12.
    ''' </summary>
    Friend Const PS_KEY_CVC_11 As Integer = &HB



    '' otros
    Friend Const PS_KEY_REMOTO_ADDR As Integer = &HC
    ''' <summary>
    ''' &amp;HD is 13, adjacent to PS_KEY_REMOTO_ADDR at 12.
    ''' </summary>
    Friend Const PS_KEY_RADIO_ADDR As Integer = &HD
    Friend Const PS_KEY_POWER_ON As Integer = &HE
    ''' <summary>
    ''' &amp;HF is 15. Adding one gives &amp;H10, which is 16, on the next key.
    ''' </summary>
    Friend Const PS_KEY_MODULO As Integer = &HF
    ''' <summary>
    ''' &amp;H10 is 16. Every number from 0 through &amp;H16 (22) has a name here, so a loop from 0
    ''' to &amp;H16 never reaches an unnamed value.
    ''' </summary>
    Friend Const PS_KEY_TRANS As Integer = &H10

    ''' <summary>
    ''' Five consecutive keys, &amp;H11..&amp;H15: slot n is PS_LAST_AG_USED_0 + n for n from 0 to
    ''' 4. PS_LAST_AG_ORDER follows at &amp;H16.
    ''' </summary>
    Friend Const PS_LAST_AG_USED_0 As Integer = &H11
    ''' <summary>
    ''' &amp;H12 is 18, that is PS_LAST_AG_USED_0 + 1 = 17 + 1.
    ''' </summary>
    Friend Const PS_LAST_AG_USED_1 As Integer = &H12
    Friend Const PS_LAST_AG_USED_2 As Integer = &H13
    Friend Const PS_LAST_AG_USED_3 As Integer = &H14
    ''' <summary>
    ''' &amp;H15 is 21 = 17 + 4, the highest slot. A sixth slot would need &amp;H16, which
    ''' PS_LAST_AG_ORDER already uses.
    ''' </summary>
    Friend Const PS_LAST_AG_USED_4 As Integer = &H15
    ''' <summary>
    ''' &amp;H16 is 22. The five slots at 17..21 and this key at 22 take six consecutive numbers.
    ''' </summary>
    Friend Const PS_LAST_AG_ORDER As Integer = &H16

    ''' <summary>
    ''' &amp;H17 names no key, and neither do &amp;H19..&amp;H1B or &amp;H1D, so the application
    ''' values are not contiguous. A loop over 0..&amp;H1E would touch numbers that have no name
    ''' here.
    ''' </summary>
    Friend Const PS_KEY_BATT_LEVEL As Integer = &H18
    ''' <summary>
    ''' &amp;H1C is 28, four above PS_KEY_BATT_LEVEL at &amp;H18 = 24.
    ''' </summary>
    Friend Const PS_KEY_CVC_LICENSE As Integer = &H1C
    ''' <summary>
    ''' &amp;H1E is 30, the highest PS_KEY_ value. It is two above PS_KEY_CVC_LICENSE at 28.
    ''' </summary>
    Friend Const PS_KEY_FIRMWARE As Integer = &H1E

    ''' <summary>
    ''' The PSKEY_ numbers overlap the PS_KEY_ values above. PSKEY_BDADDR and PS_KEY_PIN_CONNECT are
    ''' both 1, and PSKEY_DO_NOT_USE1 and PS_KEY_PIN_PAIRING are both 0, so an integer alone does
    ''' not tell which set it came from.
    ''' </summary>
    Friend Const PSKEY_DO_NOT_USE1 = &H0
    ''' <summary>
    ''' Each block constant (PSKLCB, PSKOCBB, PSKPROJB, PSKPATCHB and the like) names the first
    ''' number of its block. Most equal their first key, as 1 = PSKEY_BDADDR here, but some sit
    ''' below it: PSKLMB = 200 with the first key at 201, and PSKPRESENTATION = 1000 with the first
    ''' at 1010.
    ''' </summary>
    Friend Const PSKLCB = 1                 'Link Control base
    ''' <summary>
    ''' Because this key equals PSKLCB, an offset within the link control block comes out the same
    ''' from either name, for example PSKEY_COUNTRYCODE - PSKLCB = 2 - 1 = 1.
    ''' </summary>
    Friend Const PSKEY_BDADDR = 1
    Friend Const PSKEY_COUNTRYCODE = 2
    Friend Const PSKEY_CLASSOFDEVICE = 3
    Friend Const PSKEY_DEVICE_DRIFT = 4
    ''' <summary>
    ''' The number right after this key, 6, has no name in the module. The next key is 7, so
    ''' PSKEY_AMADDR_FREEZETIME is not PSKEY_DEVICE_JITTER + 1.
    ''' </summary>
    Friend Const PSKEY_DEVICE_JITTER = 5
    ''' <summary>
    ''' 7. Numbers 8, 9, 10 and 11 have no name, so the next key jumps to 12.
    ''' </summary>
    Friend Const PSKEY_AMADDR_FREEZETIME = 7
    ''' <summary>
    ''' 12. From here to 25 every number has a name.
    ''' </summary>
    Friend Const PSKEY_BUF_DESTR_DELAY = 12
    Friend Const PSKEY_MAX_ACLS = 13
    Friend Const PSKEY_MAX_SCOS = 14
    Friend Const PSKEY_MAX_REMOTE_MASTERS = 15
    Friend Const PSKEY_ENABLE_MASTERY_WITH_SLAVERY = 16
    Friend Const PSKEY_H_HC_FC_MAX_ACL_PKT_LEN = 17
    Friend Const PSKEY_H_HC_FC_MAX_SCO_PKT_LEN = 18
    Friend Const PSKEY_H_HC_FC_MAX_ACL_PKTS = 19
    Friend Const PSKEY_H_HC_FC_MAX_SCO_PKTS = 20
    Friend Const PSKEY_LC_FC_BUFFER_LOW_WATER_MARK = 21
    Friend Const PSKEY_LC_DEFAULT_IAC = 22
    Friend Const PSKEY_LC_MAX_TX_POWER = 23
    Friend Const PSKEY_LC_AGC_RSSI_LOWER_LIMIT = 24
    ''' <summary>
    ''' 25 ends the run 12..25. Numbers 26, 27 and 28 have no name before PSKEY_TX_GAIN_RAMP at 29.
    ''' </summary>
    Friend Const PSKEY_LC_AGC_RSSI_UPPER_LIMIT = 25
    ''' <summary>
    ''' 29. From here the link control keys continue one by one up to 84 with no gap.
    ''' </summary>
    Friend Const PSKEY_TX_GAIN_RAMP = 29
    ''' <summary>
    ''' PSKEY_LC_POWER_TABLE (30), PSKEY_LC_LOWPOWER_TABLE (44), PSKEY_LC_ENHANCED_POWER_TABLE (49)
    ''' and PSKEY_HFP_POWER_TABLE (864) are four distinct keys.
    ''' </summary>
    Friend Const PSKEY_LC_POWER_TABLE = 30
    Friend Const PSKEY_LC_PEER_POWER_PERIOD = 31
    Friend Const PSKEY_LC_FC_POOLS_LOW_WATER_MARK = 32
    ''' <summary>
    ''' 33. Compare PSKEY_LC_MAX_TX_POWER at 23 and PSKEY_LC_MAX_TX_POWER_NO_RSSI at 45, each a key
    ''' of its own.
    ''' </summary>
    Friend Const PSKEY_LC_DEFAULT_TX_POWER = 33
    Friend Const PSKEY_LC_RSSI_GOLDEN_RANGE = 34
    Friend Const PSKEY_LC_ATTEN_GOLDEN_RANGE_MINIMUM = 35
    Friend Const PSKEY_LC_ATTEN_GOLDEN_RANGE_MAXIMUM = 36
    Friend Const PSKEY_LC_MAX_FREE_SLOTS = 37
    Friend Const PSKEY_LC_IQ_TRIM_MAX_PERIOD = 38
    Friend Const PSKEY_LC_IQ_TRIM_MIN_PERIOD = 39
    Friend Const PSKEY_LC_COMBO_DISABLE_PIO_MASK = 40
    Friend Const PSKEY_LC_COMBO_PRIORITY_PIO_MASK = 41
    Friend Const PSKEY_LC_COMBO_DOT11_CHANNEL_PIO_BASE = 42
    Friend Const PSKEY_LC_COMBO_DOT11_BLOCK_CHANNELS = 43
    Friend Const PSKEY_LC_LOWPOWER_TABLE = 44
    Friend Const PSKEY_LC_MAX_TX_POWER_NO_RSSI = 45
    Friend Const PSKEY_LC_CONNECTION_RX_WINDOW = 46
    Friend Const PSKEY_LC_ACL_BUFFER_SIZE = 47
    Friend Const PSKEY_LC_COMBO_DOT11_TX_PROTECTION_MODE = 48
    Friend Const PSKEY_LC_ENHANCED_POWER_TABLE = 49
    Friend Const PSKEY_LC_WIDEBAND_RSSI_CONFIG = 50
    Friend Const PSKEY_LC_COMBO_DOT11_PRIORITY_LEAD = 51
    Friend Const PSKEY_BT_CLOCK_INIT = 52
    Friend Const PSKEY_LC_COMBO_DOT11_FREQ_PIO_MASK = 53
    ''' <summary>
    ''' The PSKEY_CONDITIONAL_SCAN_ names are split: 54, 55 and 77 here, and 271..274 in the link
    ''' manager block.
    ''' </summary>
    Friend Const PSKEY_CONDITIONAL_SCAN_ENABLE = 54
    Friend Const PSKEY_CONDITIONAL_SCAN_THRESHOLD = 55
    Friend Const PSKEY_TX_MR_MOD_DELAY = 56
    Friend Const PSKEY_RX_MR_SYNC_TIMING = 57
    Friend Const PSKEY_RX_MR_SYNC_CONFIG = 58
    Friend Const PSKEY_LC_LOST_SYNC_SLOTS = 59
    Friend Const PSKEY_RX_MR_SAMP_CONFIG = 60
    Friend Const PSKEY_AGC_HYST_LEVELS = 61
    Friend Const PSKEY_RX_LEVEL_LOW_SIGNAL = 62
    Friend Const PSKEY_AGC_IQ_LVL_VALUES = 63
    Friend Const PSKEY_MR_FTRIM_OFFSET_12DB = 64
    Friend Const PSKEY_MR_FTRIM_OFFSET_6DB = 65
    Friend Const PSKEY_NO_CAL_ON_BOOT = 66
    Friend Const PSKEY_RSSI_HI_TARGET = 67
    Friend Const PSKEY_PREFERRED_MIN_ATTENUATION = 68
    Friend Const PSKEY_LC_COMBO_DOT11_PRIORITY_OVERRIDE = 69
    Friend Const PSKEY_LC_COMBO_DOT11_SYNC_PULSE_WIDTH = 70
    Friend Const PSKEY_LC_MULTISLOT_HOLDOFF = 71
    Friend Const PSKEY_LC_COMBO_DOT11_SYNC_PULSE_OFFSET = 72
    Friend Const PSKEY_LC_COMBO_DOT11_INIT_SYNC_PERIOD = 73
    Friend Const PSKEY_LC_COMBO_DOT11_PIOS_ENABLE = 74
    Friend Const PSKEY_LC_ENABLE_LATE_SAMPLE = 75
    Friend Const PSKEY_LC_COMBO_DOT11_PULL_CONTROL = 76
    Friend Const PSKEY_CONDITIONAL_SCAN_USES_SLEEP_CLOCK = 77
    ''' <summary>
    ''' 78. The other AFH names sit in the link manager block at 248..251, 265, 267 and 268.
    ''' </summary>
    Friend Const PSKEY_AFH_USES_SLEEP_CLOCK = 78
    Friend Const PSKEY_LC_CLOCKS_CONFIG = 79
    Friend Const PSKEY_LC_COMBO_DOT11_ESCO_RTX_PRIORITY = 80
    Friend Const PSKEY_EDR_SWITCH_MODE = 81
    Friend Const PSKEY_EDR_MODE_SWITCH_PIO = 82
    Friend Const PSKEY_LC_ENABLE_WATCHDOG_FAULT = 83
    ''' <summary>
    ''' 84, the last link control key. Numbers 85..99 are unnamed, and the next block starts at
    ''' PSKOCBB = 100.
    ''' </summary>
    Friend Const PSKEY_PHSET_WIDE_EN = 84
    ''' <summary>
    ''' Equal to PSKEY_ONCHIPBCMGR_ACTIVE on the next line, so a lookup by value finds two names for
    ''' 100.
    ''' </summary>
    Friend Const PSKOCBB = 100              'Onchip controller base
    Friend Const PSKEY_ONCHIPBCMGR_ACTIVE = 100
    ''' <summary>
    ''' 101, the second and last key of this block. Numbers 102..109 are unnamed before PSKPROJB.
    ''' </summary>
    Friend Const PSKEY_ONCHIPBCMGR_ENABLE_TX = 101
    ''' <summary>
    ''' 110 is also PSKEY_H4PLUS_PIO_CTS. The project block then runs with no gap up to 136.
    ''' </summary>
    Friend Const PSKPROJB = 110             'Project specific base
    ''' <summary>
    ''' The H4PLUS names are spread over 110..113, 123, 131, 132, 134 and 481, so they do not form
    ''' one range.
    ''' </summary>
    Friend Const PSKEY_H4PLUS_PIO_CTS = 110
    Friend Const PSKEY_H4PLUS_PIO_RTS = 111
    Friend Const PSKEY_H4PLUS_PIO_BTWAKEUP = 112
    Friend Const PSKEY_H4PLUS_FLOW_CONTROL_MODE = 113
    ''' <summary>
    ''' The FRUITBAT keys take 114..118 and 122. Numbers 119..121 between them belong to other keys.
    ''' </summary>
    Friend Const PSKEY_FRUITBAT_WARM_BOOT_COUNT = 114
    Friend Const PSKEY_FRUITBAT_XTAL_FREQ = 115
    Friend Const PSKEY_FRUITBAT_CLOCK_DIVIDER = 116
    Friend Const PSKEY_FRUITBAT_PIO_FORCE_BCSP = 117
    Friend Const PSKEY_FRUITBAT_MAX_TOHOST_H4PLUS_PKT_LEN = 118
    ''' <summary>
    ''' 119. This is a different key from PSKEY_UART_CONFIG (517) and from the PSKEY_UART_CONFIG_
    ''' names at 447..450 and 459.
    ''' </summary>
    Friend Const PSKEY_UART_CONFIG_H4PLUS = 119
    Friend Const PSKEY_DRAIN2_BORE_CURRENT_SCALE = 120
    Friend Const PSKEY_DRAIN2_BORE_CURRENT_PEAKS = 121
    Friend Const PSKEY_FRUITBAT_USE_UART_RTS = 122
    Friend Const PSKEY_H4PLUS_PIO_HOSTWAKEUP = 123
    Friend Const PSKEY_H4PLUS_TX_HW_SUPPORT = 124
    ''' <summary>
    ''' 125. The USB keys of the project block (125, 126, 133, 135 and 136) are separate from the
    ''' USB block that starts at 700.
    ''' </summary>
    Friend Const PSKEY_USB_BCD_DEVICE = 125
    Friend Const PSKEY_USB_SCO_ALT6_MAX_PACKET_SIZE = 126
    Friend Const PSKEY_PIO_MMI_BUSY = 127
    Friend Const PSKEY_UPLINK_LATENCY_PIO = 128
    Friend Const PSKEY_DOWNLINK_LATENCY_PIO = 129
    Friend Const PSKEY_INPUT_REPORT_BYTE_MMI_BUSY = 130
    Friend Const PSKEY_H4PLUS_MAN_ID = 131
    Friend Const PSKEY_H4PLUS_VERSION_ID = 132
    Friend Const PSKEY_USB_SUSPEND_CONFIG = 133
    Friend Const PSKEY_H4PLUS_SLEEP_TIMEOUT = 134
    Friend Const PSKEY_USB_VM_NUM_DESCRIPTORS = 135
    ''' <summary>
    ''' 136, the last project key. Numbers 137..149 are unnamed, and patches start at PSKPATCHB =
    ''' 150.
    ''' </summary>
    Friend Const PSKEY_USB_DELAY_CONNECTION = 136

    ''' <summary>
    ''' 150 is also PSKEY_PATCH0, so the base and the first patch key are one number.
    ''' </summary>
    Friend Const PSKPATCHB = 150
    ''' <summary>
    ''' PSKEY_PATCHn = PSKPATCHB + n for n from 0 to 49, for example PATCH10 = 160. Index 50 does
    ''' not follow at 200; it continues at PSKHWPATCH.
    ''' </summary>
    Friend Const PSKEY_PATCH0 = 150
    Friend Const PSKEY_PATCH1 = 151
    Friend Const PSKEY_PATCH2 = 152
    Friend Const PSKEY_PATCH3 = 153
    Friend Const PSKEY_PATCH4 = 154
    Friend Const PSKEY_PATCH5 = 155
    Friend Const PSKEY_PATCH6 = 156
    Friend Const PSKEY_PATCH7 = 157
    Friend Const PSKEY_PATCH8 = 158
    Friend Const PSKEY_PATCH9 = 159
    Friend Const PSKEY_PATCH10 = 160
    Friend Const PSKEY_PATCH11 = 161
    Friend Const PSKEY_PATCH12 = 162
    Friend Const PSKEY_PATCH13 = 163
    Friend Const PSKEY_PATCH14 = 164
    Friend Const PSKEY_PATCH15 = 165
    Friend Const PSKEY_PATCH16 = 166
    Friend Const PSKEY_PATCH17 = 167
    Friend Const PSKEY_PATCH18 = 168
    Friend Const PSKEY_PATCH19 = 169
    Friend Const PSKEY_PATCH20 = 170
    Friend Const PSKEY_PATCH21 = 171
    Friend Const PSKEY_PATCH22 = 172
    Friend Const PSKEY_PATCH23 = 173
    Friend Const PSKEY_PATCH24 = 174
    ''' <summary>
    ''' 175 = PSKPATCHB + 25.
    ''' </summary>
    Friend Const PSKEY_PATCH25 = 175
    Friend Const PSKEY_PATCH26 = 176
    Friend Const PSKEY_PATCH27 = 177
    Friend Const PSKEY_PATCH28 = 178
    Friend Const PSKEY_PATCH29 = 179
    Friend Const PSKEY_PATCH30 = 180
    Friend Const PSKEY_PATCH31 = 181
    Friend Const PSKEY_PATCH32 = 182
    Friend Const PSKEY_PATCH33 = 183
    Friend Const PSKEY_PATCH34 = 184
    Friend Const PSKEY_PATCH35 = 185
    Friend Const PSKEY_PATCH36 = 186
    Friend Const PSKEY_PATCH37 = 187
    Friend Const PSKEY_PATCH38 = 188
    Friend Const PSKEY_PATCH39 = 189
    Friend Const PSKEY_PATCH40 = 190
    Friend Const PSKEY_PATCH41 = 191
    Friend Const PSKEY_PATCH42 = 192
    Friend Const PSKEY_PATCH43 = 193
    Friend Const PSKEY_PATCH44 = 194
    Friend Const PSKEY_PATCH45 = 195
    Friend Const PSKEY_PATCH46 = 196
    Friend Const PSKEY_PATCH47 = 197
    Friend Const PSKEY_PATCH48 = 198
    ''' <summary>
    ''' 199 = 150 + 49, the last patch index in this block. The next number, 200, is PSKLMB and not
    ''' PSKEY_PATCH50.
    ''' </summary>
    Friend Const PSKEY_PATCH49 = 199
    Friend Const PSKLMB = 200               'Link manager base
    ''' <summary>
    ''' 201, the first named key after PSKLMB (200).
    ''' </summary>
    Friend Const PSKEY_FREE_KEY_PIGEON_HOLE = 201
    ''' <summary>
    ''' Sixteen link key slots, 202..217, with slot n at 202 + n.
    ''' </summary>
    Friend Const PSKEY_LINK_KEY_BD_ADDR0 = 202
    Friend Const PSKEY_LINK_KEY_BD_ADDR1 = 203
    Friend Const PSKEY_LINK_KEY_BD_ADDR2 = 204
    Friend Const PSKEY_LINK_KEY_BD_ADDR3 = 205
    Friend Const PSKEY_LINK_KEY_BD_ADDR4 = 206
    Friend Const PSKEY_LINK_KEY_BD_ADDR5 = 207
    Friend Const PSKEY_LINK_KEY_BD_ADDR6 = 208
    Friend Const PSKEY_LINK_KEY_BD_ADDR7 = 209
    Friend Const PSKEY_LINK_KEY_BD_ADDR8 = 210
    Friend Const PSKEY_LINK_KEY_BD_ADDR9 = 211
    Friend Const PSKEY_LINK_KEY_BD_ADDR10 = 212
    Friend Const PSKEY_LINK_KEY_BD_ADDR11 = 213
    Friend Const PSKEY_LINK_KEY_BD_ADDR12 = 214
    Friend Const PSKEY_LINK_KEY_BD_ADDR13 = 215
    Friend Const PSKEY_LINK_KEY_BD_ADDR14 = 216
    ''' <summary>
    ''' 217 = 202 + 15, the last link key slot. Another index would land on 218, which is
    ''' PSKEY_ENC_KEY_LMIN.
    ''' </summary>
    Friend Const PSKEY_LINK_KEY_BD_ADDR15 = 217
    ''' <summary>
    ''' 218 and 219 are a pair whose names end in LMIN and LMAX. They sit between the link key slots
    ''' and the local name keys.
    ''' </summary>
    Friend Const PSKEY_ENC_KEY_LMIN = 218
    Friend Const PSKEY_ENC_KEY_LMAX = 219
    ''' <summary>
    ''' Follows the eighteen name keys 220..237.
    ''' </summary>
    Friend Const PSKEY_LOCAL_NAME0 = 220
    ''' <summary>
    ''' PSKEY_LOCAL_NAMEn = 220 + n, so 221 here is index 1.
    ''' </summary>
    Friend Const PSKEY_LOCAL_NAME1 = 221
    Friend Const PSKEY_LOCAL_NAME2 = 222
    Friend Const PSKEY_LOCAL_NAME3 = 223
    Friend Const PSKEY_LOCAL_NAME4 = 224
    Friend Const PSKEY_LOCAL_NAME5 = 225
    Friend Const PSKEY_LOCAL_NAME6 = 226
    Friend Const PSKEY_LOCAL_NAME7 = 227
    Friend Const PSKEY_LOCAL_NAME8 = 228
    Friend Const PSKEY_LOCAL_NAME9 = 229
    Friend Const PSKEY_LOCAL_NAME10 = 230
    Friend Const PSKEY_LOCAL_NAME11 = 231
    Friend Const PSKEY_LOCAL_NAME12 = 232
    Friend Const PSKEY_LOCAL_NAME13 = 233
    Friend Const PSKEY_LOCAL_NAME14 = 234
    Friend Const PSKEY_LOCAL_NAME15 = 235
    Friend Const PSKEY_LOCAL_NAME16 = 236
    ''' <summary>
    ''' 237 = 220 + 17, the last local name slot.
    ''' </summary>
    Friend Const PSKEY_LOCAL_NAME17 = 237
    ''' <summary>
    ''' 238 is one past the last local name slot and is outside the slot range 220..237.
    ''' </summary>
    Friend Const PSKEY_LOCAL_NAME_LENGTH = 238
    Friend Const PSKEY_LOCAL_SUPPORTED_FEATURES = 239
    Friend Const PSKEY_LM_USE_UNIT_KEY = 240
    Friend Const PSKEY_HCI_RESET_STUB = 241
    Friend Const PSKEY_HCI_NOP_DISABLE = 242
    Friend Const PSKEY_WHITEN_LMP_TEST_CONTROL = 243
    Friend Const PSKEY_LM_MAX_EVENT_FILTERS = 244
    Friend Const PSKEY_LM_USE_ENC_MODE_BROADCAST = 245
    Friend Const PSKEY_LM_TEST_SEND_ACCEPTED_TWICE = 246
    Friend Const PSKEY_LM_MAX_PAGE_HOLD_TIME = 247
    Friend Const PSKEY_AFH_ADAPTATION_RESPONSE_TIME = 248
    Friend Const PSKEY_AFH_OPTIONS = 249
    Friend Const PSKEY_AFH_RSSI_RUN_PERIOD = 250
    Friend Const PSKEY_AFH_REENABLE_CHANNEL_TIME = 251
    Friend Const PSKEY_NO_DROP_ON_ACR_MS_FAIL = 252
    ''' <summary>
    ''' 253. From 239 up to here every number has a name.
    ''' </summary>
    Friend Const PSKEY_MAX_PRIVATE_KEYS = 253
    ''' <summary>
    ''' Eight private link key slots, 254..261, directly after PSKEY_MAX_PRIVATE_KEYS at 253.
    ''' </summary>
    Friend Const PSKEY_PRIVATE_LINK_KEY_BD_ADDR0 = 254
    Friend Const PSKEY_PRIVATE_LINK_KEY_BD_ADDR1 = 255
    Friend Const PSKEY_PRIVATE_LINK_KEY_BD_ADDR2 = 256
    Friend Const PSKEY_PRIVATE_LINK_KEY_BD_ADDR3 = 257
    Friend Const PSKEY_PRIVATE_LINK_KEY_BD_ADDR4 = 258
    Friend Const PSKEY_PRIVATE_LINK_KEY_BD_ADDR5 = 259
    Friend Const PSKEY_PRIVATE_LINK_KEY_BD_ADDR6 = 260
    ''' <summary>
    ''' 261 = 254 + 7, the last private slot. PSKEY_LOCAL_SUPPORTED_COMMANDS follows at 262.
    ''' </summary>
    Friend Const PSKEY_PRIVATE_LINK_KEY_BD_ADDR7 = 261
    ''' <summary>
    ''' From 262 to 279 the link manager keys continue with no gap, 18 consecutive numbers.
    ''' </summary>
    Friend Const PSKEY_LOCAL_SUPPORTED_COMMANDS = 262
    Friend Const PSKEY_LM_MAX_ABSENCE_INDEX = 263
    ''' <summary>
    ''' 264. PSKEY_DEVICE_NAME is a separate key from the eighteen PSKEY_LOCAL_NAME slots and from
    ''' PSKEY_LOCAL_NAME_SIMPLIFIED at 1059.
    ''' </summary>
    Friend Const PSKEY_DEVICE_NAME = 264
    Friend Const PSKEY_AFH_RSSI_THRESHOLD = 265
    Friend Const PSKEY_LM_CASUAL_SCAN_INTERVAL = 266
    Friend Const PSKEY_AFH_MIN_MAP_CHANGE = 267
    Friend Const PSKEY_AFH_RSSI_LP_RUN_PERIOD = 268
    Friend Const PSKEY_HCI_LMP_LOCAL_VERSION = 269
    Friend Const PSKEY_LMP_REMOTE_VERSION = 270
    Friend Const PSKEY_CONDITIONAL_SCAN_BACKOFF_TIME = 271
    Friend Const PSKEY_CONDITIONAL_SCAN_BUCKET_BOTTOM = 272
    Friend Const PSKEY_CONDITIONAL_SCAN_BUCKET_BACKOFF_LEVEL = 273
    Friend Const PSKEY_CONDITIONAL_SCAN_BACK_TO_BACK_OPTIMISE = 274
    Friend Const PSKEY_HOLD_ERROR_MESSAGE_NUMBER = 275
    Friend Const PSKEY_ERROR_CODE_LTADDR_EXHAUSTION = 276
    Friend Const PSKEY_SP_ENABLE_ECC_KEY_CHANGES = 277
    Friend Const PSKEY_SP_STORE_GENERATED_ECC_KEY = 278
    ''' <summary>
    ''' 279, the last link manager key. Numbers 280..299 are unnamed before PSKCRB = 300.
    ''' </summary>
    Friend Const PSKEY_SP_ECC_KEY = 279

    ''' <summary>
    ''' PSKCRB has no keys under it; the next named numbers begin at PSKDFUB = 310.
    ''' </summary>
    Friend Const PSKCRB = 300
    ''' <summary>
    ''' Same value as PSKEY_DFU_ATTRIBUTES, the first DFU key.
    ''' </summary>
    Friend Const PSKDFUB = 310
    ''' <summary>
    ''' 310. PSKEY_DFU_ATTRIBUTES_MANIFESTATION_TOLERANT, _CAN_UPLOAD and _CAN_DOWNLOAD at
    ''' 1012..1014 are keys of their own and are not derived from this number.
    ''' </summary>
    Friend Const PSKEY_DFU_ATTRIBUTES = 310
    Friend Const PSKEY_DFU_DETACH_TO = 311
    Friend Const PSKEY_DFU_TRANSFER_SIZE = 312
    Friend Const PSKEY_DFU_ENABLE = 313
    ''' <summary>
    ''' 314, the last DFU key. Numbers 315..349 are unnamed before PSKDFUENCB.
    ''' </summary>
    Friend Const PSKEY_DFU_LIN_REG_ENABLE = 314

    ''' <summary>
    ''' Equal to PSKEY_DFUENC_VMAPP_PK_MODULUS_MSB, the first key of this block.
    ''' </summary>
    Friend Const PSKDFUENCB = 350
    ''' <summary>
    ''' MSB at 350 comes before LSB at 351, and the R2N pair keeps that order at 353 and 354.
    ''' </summary>
    Friend Const PSKEY_DFUENC_VMAPP_PK_MODULUS_MSB = 350
    Friend Const PSKEY_DFUENC_VMAPP_PK_MODULUS_LSB = 351
    ''' <summary>
    ''' 352 is the only key between the MODULUS pair and the R2N pair.
    ''' </summary>
    Friend Const PSKEY_DFUENC_VMAPP_PK_M_DASH = 352
    Friend Const PSKEY_DFUENC_VMAPP_PK_R2N_MSB = 353
    Friend Const PSKEY_DFUENC_VMAPP_PK_R2N_LSB = 354
    ''' <summary>
    ''' 355 and 356 are unnamed, so this key sits at 357 and not right after the R2N pair.
    ''' </summary>
    Friend Const PSKEY_DFUENC_USAGE = 357

    ''' <summary>
    ''' PSKHOSTIOB = 400 names no key; the block's first key is 401. 424 and 436's neighbours are
    ''' numbered individually, so check for gaps such as 424 before assuming a range is full.
    ''' </summary>
    Friend Const PSKHOSTIOB = 400
    ''' <summary>
    ''' 401, one above PSKHOSTIOB.
    ''' </summary>
    Friend Const PSKEY_HOSTIO_UART_PS_BLOCK = 401
    Friend Const PSKEY_BCSP_LM_PS_BLOCK = 402
    Friend Const PSKEY_HOSTIO_FC_PS_BLOCK = 403
    ''' <summary>
    ''' PSKEY_HOSTIO_PROTOCOL_INFOn = 404 + n for n from 0 to 15.
    ''' </summary>
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO0 = 404
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO1 = 405
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO2 = 406
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO3 = 407
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO4 = 408
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO5 = 409
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO6 = 410
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO7 = 411
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO8 = 412
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO9 = 413
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO10 = 414
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO11 = 415
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO12 = 416
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO13 = 417
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO14 = 418
    ''' <summary>
    ''' 419 = 404 + 15. The next number, 420, belongs to a different key, not to a sixteenth INFO
    ''' slot.
    ''' </summary>
    Friend Const PSKEY_HOSTIO_PROTOCOL_INFO15 = 419
    Friend Const PSKEY_HOSTIO_UART_RESET_TIMEOUT = 420
    Friend Const PSKEY_HOSTIO_USE_HCI_EXTN = 421
    Friend Const PSKEY_HOSTIO_USE_HCI_EXTN_CCFC = 422
    Friend Const PSKEY_HOSTIO_HCI_EXTN_PAYLOAD_SIZE = 423
    ''' <summary>
    ''' 425. PSKEY_PCM_CONFIG, PSKEY_PCM_CONFIG32 (435) and PSKEY_PCM2_CONFIG32 (472) are three
    ''' distinct keys.
    ''' </summary>
    Friend Const PSKEY_PCM_CONFIG = 425
    Friend Const PSKEY_BCSP_LM_CNF_CNT_LIMIT = 426
    Friend Const PSKEY_HOSTIO_MAP_SCO_PCM = 427
    Friend Const PSKEY_HOSTIO_AWKWARD_PCM_SYNC = 428
    Friend Const PSKEY_HOSTIO_BREAK_POLL_PERIOD = 429
    Friend Const PSKEY_HOSTIO_MIN_UART_HCI_SCO_SIZE = 430
    Friend Const PSKEY_HOSTIO_UART_DFU_CONFIG = 431
    Friend Const PSKEY_HOSTIO_MAP_SCO_CODEC = 432
    Friend Const PSKEY_PCM_CVSD_TX_HI_FREQ_BOOST = 433
    Friend Const PSKEY_PCM_CVSD_RX_HI_FREQ_BOOST = 434
    Friend Const PSKEY_PCM_CONFIG32 = 435
    Friend Const PSKEY_USE_OLD_BCSP_LE = 436
    Friend Const PSKEY_PCM_CVSD_USE_NEW_FILTER = 437
    Friend Const PSKEY_PCM_FORMAT = 438
    Friend Const PSKEY_CODEC_OUT_GAIN = 439
    Friend Const PSKEY_CODEC_IN_GAIN = 440
    Friend Const PSKEY_CODEC_PIO = 441
    Friend Const PSKEY_PCM_LOW_JITTER_CONFIG = 442
    Friend Const PSKEY_HOSTIO_SCO_PCM_THRESHOLDS = 443
    Friend Const PSKEY_HOSTIO_SCO_HCI_THRESHOLDS = 444
    ''' <summary>
    ''' 445. From 446 the numbers continue with no gap to 487.
    ''' </summary>
    Friend Const PSKEY_HOSTIO_MAP_SCO_PCM_SLOT = 445
    ''' <summary>
    ''' Compare with PSKEY_UART_BAUD_RATE at 516; the two names differ only by an underscore.
    ''' </summary>
    Friend Const PSKEY_UART_BAUDRATE = 446
    ''' <summary>
    ''' 447. UART_CONFIG_BCSP, _H4, _H5 and _USR take 447..450, while _H4DS sits apart at 459.
    ''' </summary>
    Friend Const PSKEY_UART_CONFIG_BCSP = 447
    Friend Const PSKEY_UART_CONFIG_H4 = 448
    Friend Const PSKEY_UART_CONFIG_H5 = 449
    Friend Const PSKEY_UART_CONFIG_USR = 450
    Friend Const PSKEY_UART_TX_CRCS = 451
    Friend Const PSKEY_UART_ACK_TIMEOUT = 452
    Friend Const PSKEY_UART_TX_MAX_ATTEMPTS = 453
    Friend Const PSKEY_UART_TX_WINDOW_SIZE = 454
    Friend Const PSKEY_UART_HOST_WAKE = 455
    Friend Const PSKEY_HOSTIO_THROTTLE_TIMEOUT = 456
    Friend Const PSKEY_PCM_ALWAYS_ENABLE = 457
    Friend Const PSKEY_UART_HOST_WAKE_SIGNAL = 458
    Friend Const PSKEY_UART_CONFIG_H4DS = 459
    Friend Const PSKEY_H4DS_WAKE_DURATION = 460
    Friend Const PSKEY_H4DS_MAXWU = 461
    Friend Const PSKEY_H4DS_PASSIVE_START = 462
    Friend Const PSKEY_H4DS_LE_TIMER_PERIOD = 463
    Friend Const PSKEY_H4DS_TWU_TIMER_PERIOD = 464
    Friend Const PSKEY_H4DS_UART_IDLE_TIMER_PERIOD = 465
    ''' <summary>
    ''' 466. PSKEY_SIDE_TONE_ENABLE and PSKEY_SIDE_TONE_GAIN (468) are separate from the application
    ''' key PS_KEY_SIDETONE, which is 5.
    ''' </summary>
    Friend Const PSKEY_SIDE_TONE_ENABLE = 466
    Friend Const PSKEY_BASS_CUT_ENABLE = 467
    Friend Const PSKEY_SIDE_TONE_GAIN = 468
    Friend Const PSKEY_SIDE_TONE_AFTER_ADC = 469
    Friend Const PSKEY_SIDE_TONE_AFTER_DAC = 470
    Friend Const PSKEY_SPEAKER_TERMINATION_CONFIG = 471
    Friend Const PSKEY_PCM2_CONFIG32 = 472
    Friend Const PSKEY_DIGITAL_AUDIO_CONFIG = 473
    Friend Const PSKEY_DIGITAL_AUDIO_RATE = 474
    Friend Const PSKEY_DIGITAL_AUDIO_BITS_PER_SAMPLE = 475
    Friend Const PSKEY_DIGITAL_AUDIO2_CONFIG = 476
    Friend Const PSKEY_DIGITAL_AUDIO2_RATE = 477
    Friend Const PSKEY_DIGITAL_AUDIO2_BITS_PER_SAMPLE = 478
    Friend Const PSKEY_BCSP_PULL_CONTROL = 479
    Friend Const PSKEY_H4DS_PULL_CONTROL = 480
    Friend Const PSKEY_H4PLUS_PULL_CONTROL = 481
    Friend Const PSKEY_PCM_PULL_CONTROL = 482
    Friend Const PSKEY_UART_CLOCK_MODE = 483
    Friend Const PSKEY_MIC_BIAS_LOW_POWER_MODE = 484
    Friend Const PSKEY_PCM_SLAVE_PROVIDE_CLOCK = 485
    Friend Const PSKEY_PCM2_LOW_JITTER_CONFIG = 486
    ''' <summary>
    ''' 487, the last number of this block. Numbers 488..499 are unnamed before PSKSYSB.
    ''' </summary>
    Friend Const PSKEY_SPEAKER_TERMINATION_CONFIG_B = 487

    ''' <summary>
    ''' PSKSYSB = 500 names no key. Numbers 518, 536, 550, 551, 575, 588, 590 and 591 are also
    ''' unnamed inside this block.
    ''' </summary>
    Friend Const PSKSYSB = 500
    ''' <summary>
    ''' 501. The keys of this block start one above PSKSYSB.
    ''' </summary>
    Friend Const PSKEY_MAXMMUPMALLOCS = 501
    Friend Const PSKEY_ANA_FTRIM = 502
    Friend Const PSKEY_WD_TIMEOUT = 503
    Friend Const PSKEY_WD_PERIOD = 504
    Friend Const PSKEY_HOST_INTERFACE = 505
    Friend Const PSKEY_MKT_TASK_ACTIVE = 506
    Friend Const PSKEY_HQ_HOST_TIMEOUT = 507
    Friend Const PSKEY_HQ_ACTIVE = 508
    Friend Const PSKEY_BCCMD_SECURITY_ACTIVE = 509
    Friend Const PSKEY_ANA_FREQ = 510
    Friend Const PSKEY_L2CAPDM_ACTIVE = 511
    Friend Const PSKEY_SDP_ACTIVE = 512
    Friend Const PSKEY_RFCOMM_ACTIVE = 513
    Friend Const PSKEY_PIO_PROTECT_MASK = 514
    ''' <summary>
    ''' 515. The next number, 516, is PSKEY_UART_BAUD_RATE, and 517 is PSKEY_UART_CONFIG.
    ''' </summary>
    Friend Const PSKEY_PMALLOC_SIZES = 515
    ''' <summary>
    ''' This is a different key from PSKEY_UART_BAUDRATE (446) despite the near-identical name;
    ''' choose by number.
    ''' </summary>
    Friend Const PSKEY_UART_BAUD_RATE = 516
    ''' <summary>
    ''' 517. Compare PSKEY_UART_CONFIG2 at 945 and PSKEY_UART_CONFIG_H4PLUS at 119, each its own
    ''' key.
    ''' </summary>
    Friend Const PSKEY_UART_CONFIG = 517
    Friend Const PSKEY_STUB = 519
    Friend Const PSKEY_IQ_TRIM = 520
    Friend Const PSKEY_TXRX_PIO_CONTROL = 521
    Friend Const PSKEY_ANA_LO_LEVEL = 522
    Friend Const PSKEY_ANA_RX_LEVEL = 523
    Friend Const PSKEY_ANA_RX_FTRIM = 524
    Friend Const PSKEY_PSBC_DATA_VERSION = 525
    Friend Const PSKEY_ANA_CONFIG = 526
    Friend Const PSKEY_PCM0_ATTENUATION = 527
    Friend Const PSKEY_LO_LVL_MIN = 528
    Friend Const PSKEY_LO_LVL_MAX = 529
    Friend Const PSKEY_LO_ADC_AMPL_MIN = 530
    Friend Const PSKEY_LO_ADC_AMPL_MAX = 531
    Friend Const PSKEY_IQ_TRIM_CHANNEL = 532
    Friend Const PSKEY_IQ_TRIM_GAIN = 533
    Friend Const PSKEY_IQ_TRIM_ENABLE = 534
    Friend Const PSKEY_TX_OFFSET_HALF_MHZ = 535
    ''' <summary>
    ''' The TXLVL keys take 537..543 and the RXLVL keys 560..566, in the same order of name endings:
    ''' TX or RX OFFSET, LO_OFFSET, MINIMUM, MAXIMUM, LO_MINIMUM, LO_MAXIMUM, LUT.
    ''' </summary>
    Friend Const PSKEY_TXLVL_TX_OFFSET = 537
    Friend Const PSKEY_TXLVL_LO_OFFSET = 538
    Friend Const PSKEY_TXLVL_TX_MINIMUM = 539
    Friend Const PSKEY_TXLVL_TX_MAXIMUM = 540
    Friend Const PSKEY_TXLVL_LO_MINIMUM = 541
    Friend Const PSKEY_TXLVL_LO_MAXIMUM = 542
    Friend Const PSKEY_TXLVL_LUT = 543
    Friend Const PSKEY_ENABLE_MAX_TXLVL = 544
    Friend Const PSKEY_GBL_MISC_ENABLES = 545
    Friend Const PSKEY_UART_SLEEP_TIMEOUT = 546
    ''' <summary>
    ''' PSKEY_VBATT_MONITOR_PERIOD, _LOW_WARN, _MINIMUM and _HIGH_WARN take 547, 548, 549 and 552,
    ''' so the four are not one contiguous run.
    ''' </summary>
    Friend Const PSKEY_VBATT_MONITOR_PERIOD = 547
    Friend Const PSKEY_VBATT_LOW_WARN = 548
    Friend Const PSKEY_VBATT_MINIMUM = 549
    Friend Const PSKEY_VBATT_HIGH_WARN = 552
    Friend Const PSKEY_DEEP_SLEEP_STATE = 553
    Friend Const PSKEY_IQ_MAX_DEMAND_LEVEL = 554
    Friend Const PSKEY_AMUX_A = 555
    Friend Const PSKEY_AMUX_B = 556
    Friend Const PSKEY_IQ_ENABLE_PHASE_TRIM = 557
    Friend Const PSKEY_IQ_DEMAND_BACKOFF = 558
    Friend Const PSKEY_RXLVL_TRIM_ENABLE = 559
    ''' <summary>
    ''' 560 = PSKEY_TXLVL_TX_OFFSET (537) + 23. Each RXLVL key from here to the LUT at 566 is its
    ''' TXLVL counterpart plus 23, for example 543 + 23 = 566.
    ''' </summary>
    Friend Const PSKEY_RXLVL_RX_OFFSET = 560
    Friend Const PSKEY_RXLVL_LO_OFFSET = 561
    Friend Const PSKEY_RXLVL_RX_MINIMUM = 562
    Friend Const PSKEY_RXLVL_RX_MAXIMUM = 563
    Friend Const PSKEY_RXLVL_LO_MINIMUM = 564
    Friend Const PSKEY_RXLVL_LO_MAXIMUM = 565
    Friend Const PSKEY_RXLVL_LUT = 566
    Friend Const PSKEY_HCI_HANDLE_FREEZE_PERIOD = 567
    Friend Const PSKEY_MAX_FROZEN_HCI_HANDLES = 568
    Friend Const PSKEY_PAGETABLE_DESTRUCTION_DELAY = 569
    Friend Const PSKEY_IQ_TRIM_PIO_SETTINGS = 570
    Friend Const PSKEY_USE_EXTERNAL_CLOCK = 571
    Friend Const PSKEY_DEEP_SLEEP_WAKE_CTS = 572
    Friend Const PSKEY_FC_HC2H_FLUSH_DELAY = 573
    Friend Const PSKEY_RX_HIGHSIDE = 574
    Friend Const PSKEY_TX_PRE_LVL = 576
    Friend Const PSKEY_XTAL_LVL = 577
    Friend Const PSKEY_RX_SINGLE_ENDED = 578
    Friend Const PSKEY_TX_FILTER_CONFIG = 579
    Friend Const PSKEY_TX_TRIM_ENABLE = 580
    Friend Const PSKEY_TX_TRIM_TABLE = 581
    Friend Const PSKEY_CLOCK_REQUEST_ENABLE = 582
    Friend Const PSKEY_TX_MOD_INDEX_TRIM = 583
    Friend Const PSKEY_TX_USE_NEW_PULSE_SHAPE = 584
    Friend Const PSKEY_RX_MIN_ATTEN = 585
    Friend Const PSKEY_TX_USE_DYNAMIC_OFFSET = 586
    Friend Const PSKEY_XTAL_TARGET_AMPLITUDE = 587
    Friend Const PSKEY_PCM_MIN_CPU_CLOCK = 589
    Friend Const PSKEY_HOST_INTERFACE_PIO_USB = 592
    Friend Const PSKEY_CPU_IDLE_MODE = 593
    Friend Const PSKEY_DEEP_SLEEP_CLEAR_RTS = 594
    Friend Const PSKEY_MIN_RX_LEVEL = 595
    Friend Const PSKEY_RF_RESONANCE_TRIM = 596
    Friend Const PSKEY_DEEP_SLEEP_PIO_WAKE = 597
    Friend Const PSKEY_DRAIN_BORE_TIMERS = 598
    ''' <summary>
    ''' 599, the last key below PSKMODB = 600.
    ''' </summary>
    Friend Const PSKEY_DRAIN_TX_POWER_BASE = 599

    ''' <summary>
    ''' 600 names no key of its own. The module keys start at 601.
    ''' </summary>
    Friend Const PSKMODB = 600
    Friend Const PSKEY_MODULE_ID = 601
    Friend Const PSKEY_MODULE_DESIGN = 602
    Friend Const PSKEY_MODULE_MANUFACTURER = 603
    Friend Const PSKEY_MODULE_SECURITY_CODE = 604
    Friend Const PSKEY_VM_DISABLE = 605
    ''' <summary>
    ''' PSKEY_MOD_MANUFn = 606 + n for n from 0 to 9, so index 9 is 615.
    ''' </summary>
    Friend Const PSKEY_MOD_MANUF0 = 606
    Friend Const PSKEY_MOD_MANUF1 = 607
    Friend Const PSKEY_MOD_MANUF2 = 608
    Friend Const PSKEY_MOD_MANUF3 = 609
    Friend Const PSKEY_MOD_MANUF4 = 610
    Friend Const PSKEY_MOD_MANUF5 = 611
    Friend Const PSKEY_MOD_MANUF6 = 612
    Friend Const PSKEY_MOD_MANUF7 = 613
    Friend Const PSKEY_MOD_MANUF8 = 614
    Friend Const PSKEY_MOD_MANUF9 = 615
    ''' <summary>
    ''' 616, right after PSKEY_MOD_MANUF9. Numbers 617..649 are unnamed before PSKUSRB.
    ''' </summary>
    Friend Const PSKEY_DUT_VM_DISABLE = 616

    ''' <summary>
    ''' Fifty user keys, 650..699: PSKEY_USRn = PSKUSRB + n for n from 0 to 49.
    ''' </summary>
    Friend Const PSKUSRB = 650    'used by csrhci functionality
    ''' <summary>
    ''' Equal to PSKUSRB, index 0 of the user keys.
    ''' </summary>
    Friend Const PSKEY_USR0 = 650
    Friend Const PSKEY_USR1 = 651
    Friend Const PSKEY_USR2 = 652
    Friend Const PSKEY_USR3 = 653
    Friend Const PSKEY_USR4 = 654
    Friend Const PSKEY_USR5 = 655
    Friend Const PSKEY_USR6 = 656
    Friend Const PSKEY_USR7 = 657
    Friend Const PSKEY_USR8 = 658
    Friend Const PSKEY_USR9 = 659
    Friend Const PSKEY_USR10 = 660
    Friend Const PSKEY_USR11 = 661
    Friend Const PSKEY_USR12 = 662
    Friend Const PSKEY_USR13 = 663
    Friend Const PSKEY_USR14 = 664
    Friend Const PSKEY_USR15 = 665
    Friend Const PSKEY_USR16 = 666
    Friend Const PSKEY_USR17 = 667
    Friend Const PSKEY_USR18 = 668
    Friend Const PSKEY_USR19 = 669
    Friend Const PSKEY_USR20 = 670
    Friend Const PSKEY_USR21 = 671
    Friend Const PSKEY_USR22 = 672
    Friend Const PSKEY_USR23 = 673
    Friend Const PSKEY_USR24 = 674
    Friend Const PSKEY_USR25 = 675
    Friend Const PSKEY_USR26 = 676
    Friend Const PSKEY_USR27 = 677
    Friend Const PSKEY_USR28 = 678
    Friend Const PSKEY_USR29 = 679
    Friend Const PSKEY_USR30 = 680
    Friend Const PSKEY_USR31 = 681
    Friend Const PSKEY_USR32 = 682
    Friend Const PSKEY_USR33 = 683
    Friend Const PSKEY_USR34 = 684
    Friend Const PSKEY_USR35 = 685
    Friend Const PSKEY_USR36 = 686
    Friend Const PSKEY_USR37 = 687
    Friend Const PSKEY_USR38 = 688
    Friend Const PSKEY_USR39 = 689
    Friend Const PSKEY_USR40 = 690
    Friend Const PSKEY_USR41 = 691
    Friend Const PSKEY_USR42 = 692
    Friend Const PSKEY_USR43 = 693
    Friend Const PSKEY_USR44 = 694
    Friend Const PSKEY_USR45 = 695
    Friend Const PSKEY_USR46 = 696
    Friend Const PSKEY_USR47 = 697
    Friend Const PSKEY_USR48 = 698
    ''' <summary>
    ''' 699, the same number as PSKUSRB_END, so a range test 650 &lt;= k &lt;= PSKUSRB_END includes
    ''' this key.
    ''' </summary>
    Friend Const PSKEY_USR49 = 699
    ''' <summary>
    ''' Inclusive bound: 699 - 650 + 1 = 50 keys. PSKHOSTIOUSBB begins at the very next number, 700.
    ''' </summary>
    Friend Const PSKUSRB_END = 699      ' Note: upper value for PSKUSRB
    ''' <summary>
    ''' 700, one past PSKUSRB_END and equal to PSKEY_USB_VERSION.
    ''' </summary>
    Friend Const PSKHOSTIOUSBB = 700
    Friend Const PSKEY_USB_VERSION = 700
    Friend Const PSKEY_USB_DEVICE_CLASS_CODES = 701
    Friend Const PSKEY_USB_VENDOR_ID = 702
    ''' <summary>
    ''' PSKEY_USB_PRODUCT_ID (703) and PSKEY_USB_DFU_PRODUCT_ID (715) are separate keys twelve
    ''' numbers apart.
    ''' </summary>
    Friend Const PSKEY_USB_PRODUCT_ID = 703
    Friend Const PSKEY_USB_RELEASE_NUM = 704
    Friend Const PSKEY_USB_MANUF_STRING = 705
    Friend Const PSKEY_USB_PRODUCT_STRING = 706
    Friend Const PSKEY_USB_SERIAL_NUMBER_STRING = 707
    Friend Const PSKEY_USB_CONFIG_STRING = 708
    Friend Const PSKEY_USB_ATTRIBUTES = 709
    Friend Const PSKEY_USB_MAX_POWER = 710
    ''' <summary>
    ''' 711. Number 712 has no name, so PSKEY_USB_LANGID follows at 713.
    ''' </summary>
    Friend Const PSKEY_USB_BT_IF_CLASS_CODES = 711
    Friend Const PSKEY_USB_LANGID = 713
    Friend Const PSKEY_USB_DFU_CLASS_CODES = 714
    ''' <summary>
    ''' 715. Numbers 716 and 717 have no name before PSKEY_USB_PIO_DETACH at 718.
    ''' </summary>
    Friend Const PSKEY_USB_DFU_PRODUCT_ID = 715
    Friend Const PSKEY_USB_PIO_DETACH = 718
    Friend Const PSKEY_USB_PIO_WAKEUP = 719
    Friend Const PSKEY_USB_PIO_PULLUP = 720
    Friend Const PSKEY_USB_PIO_VBUS = 721
    Friend Const PSKEY_USB_PIO_WAKE_TIMEOUT = 722
    Friend Const PSKEY_USB_PIO_RESUME = 723
    Friend Const PSKEY_USB_BT_SCO_IF_CLASS_CODES = 724
    Friend Const PSKEY_USB_SUSPEND_PIO_LEVEL = 725
    Friend Const PSKEY_USB_SUSPEND_PIO_DIR = 726
    Friend Const PSKEY_USB_SUSPEND_PIO_MASK = 727
    Friend Const PSKEY_USB_ENDPOINT_0_MAX_PACKET_SIZE = 728
    ''' <summary>
    ''' 729, the last USB key. Numbers 730..799 are unnamed before PSKRADIOTESTB.
    ''' </summary>
    Friend Const PSKEY_USB_CONFIG = 729

    ''' <summary>
    ''' Equal to PSKEY_RADIOTEST_ATTEN_INIT on the next line.
    ''' </summary>
    Friend Const PSKRADIOTESTB = 800
    Friend Const PSKEY_RADIOTEST_ATTEN_INIT = 800
    Friend Const PSKEY_RADIOTEST_ATTEN_FAST_RAMP = 801
    Friend Const PSKEY_RADIOTEST_TX_TRIM1 = 802
    Friend Const PSKEY_RADIOTEST_TX_TRIM2 = 803
    Friend Const PSKEY_RADIOTEST_TX_TRIM3 = 804
    Friend Const PSKEY_RADIOTEST_RADIO_ON_OFFSET = 805
    Friend Const PSKEY_RADIOTEST_FIRST_TRIM_TIME = 806
    Friend Const PSKEY_RADIOTEST_SUBSEQUENT_TRIM_TIME = 807
    Friend Const PSKEY_RADIOTEST_LO_LVL_TRIM_ENABLE = 808
    ''' <summary>
    ''' 809. Number 810 has no name, so the next key is 811.
    ''' </summary>
    Friend Const PSKEY_RADIOTEST_RSSI_GOLDEN_RANGE = 809
    Friend Const PSKEY_RADIOTEST_TXDATA3_LO_ADC_OFFSET = 811
    ''' <summary>
    ''' 812, the last radio test key. Numbers 813..849 are unnamed before PSKHLB.
    ''' </summary>
    Friend Const PSKEY_RADIOTEST_DISABLE_MODULATION = 812
    ''' <summary>
    ''' 850, equal to PSKEY_RFCOMM_FCON_THRESHOLD, the first key of this block.
    ''' </summary>
    Friend Const PSKHLB = 850
    Friend Const PSKEY_RFCOMM_FCON_THRESHOLD = 850
    Friend Const PSKEY_RFCOMM_FCOFF_THRESHOLD = 851
    Friend Const PSKEY_IPV6_STATIC_ADDR = 852
    Friend Const PSKEY_IPV4_STATIC_ADDR = 853
    Friend Const PSKEY_IPV6_STATIC_PREFIX_LEN = 854
    Friend Const PSKEY_IPV6_STATIC_ROUTER_ADDR = 855
    Friend Const PSKEY_IPV4_STATIC_SUBNET_MASK = 856
    Friend Const PSKEY_IPV4_STATIC_ROUTER_ADDR = 857
    Friend Const PSKEY_MDNS_NAME = 858
    ''' <summary>
    ''' 859. PSKEY_FIXED_PIN is a different key from the application keys PS_KEY_PIN_PAIRING (0) and
    ''' PS_KEY_PIN_CONNECT (1).
    ''' </summary>
    Friend Const PSKEY_FIXED_PIN = 859
    Friend Const PSKEY_MDNS_PORT = 860
    Friend Const PSKEY_MDNS_TTL = 861
    Friend Const PSKEY_MDNS_IPV4_ADDR = 862
    Friend Const PSKEY_ARP_CACHE_TIMEOUT = 863
    ''' <summary>
    ''' 864, the last key of this block. Numbers 865..899 are unnamed before PSKSYSB2.
    ''' </summary>
    Friend Const PSKEY_HFP_POWER_TABLE = 864

    ''' <summary>
    ''' 900. No other constant in the module has this value.
    ''' </summary>
    Friend Const PSKSYSB2 = 900
    ''' <summary>
    ''' The keys under PSKSYSB2 count down from 999 to 901 instead of up from the base, and 900
    ''' itself names no key. Look a number up by value, not by its position in the list.
    ''' </summary>
    Friend Const PSKEY_DRAIN_BORE_TIMER_COUNTERS = 999
    ''' <summary>
    ''' 998 = 999 - 1. A key declared k places after the first in this block has the value 999 - k,
    ''' so PSKEY_CLOCK_REQUEST_MIN_OFF, 98 places down, is 901.
    ''' </summary>
    Friend Const PSKEY_DRAIN_BORE_COUNTERS = 998
    Friend Const PSKEY_USE_INTERNAL_LOOP_FILTER = 997
    Friend Const PSKEY_LOOP_FILTER_TRIM = 996
    ''' <summary>
    ''' The singular PEAK here is 995. PSKEY_DRAIN2_BORE_CURRENT_PEAKS is a separate key at 121.
    ''' </summary>
    Friend Const PSKEY_DRAIN_BORE_CURRENT_PEAK = 995
    ''' <summary>
    ''' 994. The run from 999 down to 901 has no gap, 99 keys in all.
    ''' </summary>
    Friend Const PSKEY_VM_E2_CACHE_LIMIT = 994
    Friend Const PSKEY_FORCE_16MHZ_REF_PIO = 993
    Friend Const PSKEY_RX_DYNAMIC_RF_TRIM = 992
    Friend Const PSKEY_CDMA_LO_REF_LIMITS = 991
    Friend Const PSKEY_CDMA_LO_ERROR_LIMITS = 990
    Friend Const PSKEY_CLOCK_STARTUP_DELAY = 989
    Friend Const PSKEY_DEEP_SLEEP_CORRECTION_FACTOR = 988
    Friend Const PSKEY_TEMPERATURE_CALIBRATION = 987
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_INTERNAL_PA = 986
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_TX_PRE_LVL = 985
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_TX_BB = 984
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_ANA_FTRIM = 983
    Friend Const PSKEY_TEST_DELTA_OFFSET = 982
    Friend Const PSKEY_TEST_DELTA_MOD_DELAY = 981
    Friend Const PSKEY_RX_DYNAMIC_LVL_OFFSET = 980
    Friend Const PSKEY_TEST_FORCE_OFFSET = 979
    Friend Const PSKEY_FORCE_13MHZ_REF_PIO = 978
    Friend Const PSKEY_FORCE_12MHZ_REF_PIO = 977
    ''' <summary>
    ''' 976. PSKEY_HOST_INTERFACE_PIO_H4 is a different key from PSKEY_HOST_INTERFACE (505) and
    ''' PSKEY_HOST_INTERFACE_PIO_USB (592).
    ''' </summary>
    Friend Const PSKEY_HOST_INTERFACE_PIO_H4 = 976
    Friend Const PSKEY_RF_TRAP_BAD_DIVISION_RATIOS = 975
    Friend Const PSKEY_RADIOTEST_CDMA_LO_REF_LIMITS = 974
    Friend Const PSKEY_INITIAL_BOOTMODE = 973
    Friend Const PSKEY_ONCHIP_HCI_CLIENT = 972
    Friend Const PSKEY_USE_OLD_CODEC_GAIN_TABLE = 971
    Friend Const PSKEY_RX_ATTEN_BACKOFF = 970
    Friend Const PSKEY_RX_ATTEN_UPDATE_RATE = 969
    Friend Const PSKEY_SYNTH_CP_TARGET = 968
    Friend Const PSKEY_SYNTH_TXRX_THRESHOLDS = 967
    Friend Const PSKEY_MIN_WAIT_STATES = 966
    Friend Const PSKEY_RSSI_CORRECTION = 965
    Friend Const PSKEY_SCHED_THROTTLE_TIMEOUT = 964
    Friend Const PSKEY_DEEP_SLEEP_USE_EXTERNAL_CLOCK = 963
    Friend Const PSKEY_TRIM_RADIO_FILTERS = 962
    Friend Const PSKEY_TRANSMIT_OFFSET = 961
    Friend Const PSKEY_USB_VM_CONTROL = 960
    Friend Const PSKEY_MR_ANA_RX_FTRIM = 959
    Friend Const PSKEY_I2C_CONFIG = 958
    Friend Const PSKEY_IQ_LVL_RX = 957
    Friend Const PSKEY_TEMPERATURE_COMPENSATION_MR_TX_PRE = 956
    Friend Const PSKEY_MR_TX_FILTER_CONFIG = 955
    Friend Const PSKEY_MR_TX_CONFIG2 = 954
    Friend Const PSKEY_USB_DONT_RESET_BOOTMODE_ON_HOST_RESET = 953
    Friend Const PSKEY_LC_USE_THROTTLING = 952
    Friend Const PSKEY_CHARGER_TRIM = 951
    Friend Const PSKEY_CLOCK_REQUEST_FEATURES = 950
    Friend Const PSKEY_INITIAL_PIO_STATE = 949
    Friend Const PSKEY_TRANSMIT_OFFSET_CLASS1 = 948
    Friend Const PSKEY_TX_AVOID_PA_CLASS1_PIO = 947
    Friend Const PSKEY_MR_PIO_CONFIG = 946
    ''' <summary>
    ''' 945. PSKEY_UART_CONFIG2 is its own key, with no numeric tie to PSKEY_UART_CONFIG at 517.
    ''' </summary>
    Friend Const PSKEY_UART_CONFIG2 = 945
    Friend Const PSKEY_CLASS1_IQ_LVL = 944
    Friend Const PSKEY_CLASS1_TX_CONFIG2 = 943
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_INTERNAL_PA_CLASS1 = 942
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_EXTERNAL_PA_CLASS1 = 941
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_TX_PRE_LVL_MR = 940
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_TX_BB_MR_HEADER = 939
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_TX_BB_MR_PAYLOAD = 938
    Friend Const PSKEY_RX_MR_EQ_TAPS = 937
    Friend Const PSKEY_TX_PRE_LVL_CLASS1 = 936
    Friend Const PSKEY_ANALOGUE_ATTENUATOR = 935
    Friend Const PSKEY_MR_RX_FILTER_TRIM = 934
    Friend Const PSKEY_MR_RX_FILTER_RESPONSE = 933
    Friend Const PSKEY_VM_PANIC_LOG_LIMIT = 932
    Friend Const PSKEY_VM_PANIC_LOG_ENTRIES = 931
    Friend Const PSKEY_PROG_WAIT_STATES = 930
    Friend Const PSKEY_PROG_BRANCH_MODE = 929
    Friend Const PSKEY_HOST_DECIDES_TIMING = 928
    Friend Const PSKEY_PIO_WAKEUP_STATE = 927
    Friend Const PSKEY_USE_ANTENNA_DIVERSITY = 926
    Friend Const PSKEY_ANTENNA_DIVERSITY_PIOS = 925
    Friend Const PSKEY_ANTENNA_DIVERSITY_OPERATING_MODE = 924
    Friend Const PSKEY_CHARGER_CURRENT = 923
    Friend Const PSKEY_WAKE_ON_PIO = 922
    Friend Const PSKEY_WAKE_ON_SIGNAL = 921
    Friend Const PSKEY_AMUX_CLOCK = 920
    Friend Const PSKEY_SLOW_CLOCK_TEMP_GRADIENT = 919
    Friend Const PSKEY_SLOW_CLOCK_TEMP_INTERCEPT = 918
    Friend Const PSKEY_SLOW_CLOCK_COMP_MAX_VERSION = 917
    Friend Const PSKEY_MR_TX_IF_ATTEN_OFF_TEMP = 916
    Friend Const PSKEY_LO_DIV_LATCH_BYPASS = 915
    Friend Const PSKEY_LO_VCO_STANDBY = 914
    Friend Const PSKEY_SLOW_CLOCK_FILTER_SHIFT = 913
    Friend Const PSKEY_SLOW_CLOCK_FILTER_DIVIDER = 912
    Friend Const PSKEY_CHARGER_SET_TRIM_VOLTAGE = 911
    Friend Const PSKEY_CHARGER_CEASE_CHARGE_VOLTAGE = 910
    Friend Const PSKEY_INHIBIT_EDR_TX = 909
    Friend Const PSKEY_GBL_CLK_RATE2 = 908
    Friend Const PSKEY_RX_ATTEN_CONFIG = 907
    Friend Const PSKEY_I2I_WB_LO_THRESHOLD = 906
    Friend Const PSKEY_I2I_WB_HI_THRESHOLD = 905
    Friend Const PSKEY_CLOCKS_SELECTION = 904
    Friend Const PSKEY_CLOCK_REQUEST_LOCKOUT = 903
    Friend Const PSKEY_CLOCKS_FUTURE = 902
    ''' <summary>
    ''' 901, the lowest number of this block and one above PSKSYSB2.
    ''' </summary>
    Friend Const PSKEY_CLOCK_REQUEST_MIN_OFF = 901

    ''' <summary>
    ''' 1000, one past the highest PSKSYSB2 key (999).
    ''' </summary>
    Friend Const PSKPRESENTATION = 1000 'Presentation base
    ''' <summary>
    ''' Names in this block repeat names of lower keys with a suffix (USB_ATTRIBUTES is 709,
    ''' DFU_ATTRIBUTES is 310, UART_CONFIG is 517), yet each has its own number from 1010 upward.
    ''' </summary>
    Friend Const PSKEY_USB_ATTRIBUTES_POWER = 1010
    Friend Const PSKEY_USB_ATTRIBUTES_WAKEUP = 1011
    Friend Const PSKEY_DFU_ATTRIBUTES_MANIFESTATION_TOLERANT = 1012
    Friend Const PSKEY_DFU_ATTRIBUTES_CAN_UPLOAD = 1013
    ''' <summary>
    ''' 1014. Numbers 1015..1019 have no name before PSKEY_UART_CONFIG_STOP_BITS at 1020.
    ''' </summary>
    Friend Const PSKEY_DFU_ATTRIBUTES_CAN_DOWNLOAD = 1014
    ''' <summary>
    ''' The PSKEY_UART_CONFIG_ names here take 1020..1027, and the PSKEY_UART_DFU_CONFIG_ names with
    ''' the same endings take 1047..1054. Each DFU key is its counterpart plus 27, for example
    ''' STOP_BITS 1020 + 27 = 1047.
    ''' </summary>
    Friend Const PSKEY_UART_CONFIG_STOP_BITS = 1020
    Friend Const PSKEY_UART_CONFIG_PARITY_BIT = 1021
    Friend Const PSKEY_UART_CONFIG_FLOW_CTRL_EN = 1022
    Friend Const PSKEY_UART_CONFIG_RTS_AUTO_EN = 1023
    Friend Const PSKEY_UART_CONFIG_RTS = 1024
    Friend Const PSKEY_UART_CONFIG_TX_ZERO_EN = 1025
    Friend Const PSKEY_UART_CONFIG_NON_BCSP_EN = 1026
    ''' <summary>
    ''' 1027. Number 1028 has no name before PSKEY_UART_SEQ_TIMEOUT at 1029.
    ''' </summary>
    Friend Const PSKEY_UART_CONFIG_RX_RATE_DELAY = 1027
    Friend Const PSKEY_UART_SEQ_TIMEOUT = 1029
    Friend Const PSKEY_UART_SEQ_RETRIES = 1030
    Friend Const PSKEY_UART_SEQ_WINSIZE = 1031
    Friend Const PSKEY_UART_USE_CRC_ON_TX = 1032
    Friend Const PSKEY_UART_HOST_INITIAL_STATE = 1033
    Friend Const PSKEY_UART_HOST_ATTENTION_SPAN = 1034
    Friend Const PSKEY_UART_HOST_WAKEUP_TIME = 1035
    ''' <summary>
    ''' 1036. Numbers 1037..1039 have no name before the BCSP_LM keys at 1040.
    ''' </summary>
    Friend Const PSKEY_UART_HOST_WAKEUP_WAIT = 1036
    Friend Const PSKEY_BCSP_LM_MODE = 1040
    Friend Const PSKEY_BCSP_LM_SYNC_RETRIES = 1041
    ''' <summary>
    ''' 1042. The four DFUENC_USAGE keys continue directly at 1043.
    ''' </summary>
    Friend Const PSKEY_BCSP_LM_TSHY = 1042
    ''' <summary>
    ''' Not the same as PSKEY_DFUENC_USAGE at 357; these four take 1043..1046.
    ''' </summary>
    Friend Const PSKEY_DFUENC_USAGE_STACK = 1043
    Friend Const PSKEY_DFUENC_USAGE_APPLICATION = 1044
    Friend Const PSKEY_DFUENC_USAGE_STACK_PS = 1045
    Friend Const PSKEY_DFUENC_USAGE_APPLICATION_PS = 1046
    ''' <summary>
    ''' 1047 = PSKEY_UART_CONFIG_STOP_BITS + 27.
    ''' </summary>
    Friend Const PSKEY_UART_DFU_CONFIG_STOP_BITS = 1047
    Friend Const PSKEY_UART_DFU_CONFIG_PARITY_BIT = 1048
    Friend Const PSKEY_UART_DFU_CONFIG_FLOW_CTRL_EN = 1049
    Friend Const PSKEY_UART_DFU_CONFIG_RTS_AUTO_EN = 1050
    Friend Const PSKEY_UART_DFU_CONFIG_RTS = 1051
    Friend Const PSKEY_UART_DFU_CONFIG_TX_ZERO_EN = 1052
    Friend Const PSKEY_UART_DFU_CONFIG_NON_BCSP_EN = 1053
    Friend Const PSKEY_UART_DFU_CONFIG_RX_RATE_DELAY = 1054
    ''' <summary>
    ''' PSKEY_AMUX_AIOn = 1055 + n for n from 0 to 3. Compare PSKEY_AMUX_A (555), PSKEY_AMUX_B (556)
    ''' and PSKEY_AMUX_CLOCK (920).
    ''' </summary>
    Friend Const PSKEY_AMUX_AIO0 = 1055
    Friend Const PSKEY_AMUX_AIO1 = 1056
    Friend Const PSKEY_AMUX_AIO2 = 1057
    Friend Const PSKEY_AMUX_AIO3 = 1058
    ''' <summary>
    ''' 1059, the last presentation key. Numbers 1060..1099 are unnamed before PSKHIDIO.
    ''' </summary>
    Friend Const PSKEY_LOCAL_NAME_SIMPLIFIED = 1059
    ''' <summary>
    ''' PSKHIDIO = 1100 sits one below its first key, 1101.
    ''' </summary>
    Friend Const PSKHIDIO = 1100
    ''' <summary>
    ''' 1101 = PSKHIDIO + 1.
    ''' </summary>
    Friend Const PSKEY_HIDIO_AGILENT = 1101
    Friend Const PSKEY_HIDIO_BUTTON = 1102
    Friend Const PSKEY_HIDIO_WHEEL = 1103
    Friend Const PSKEY_HIDIO_BUFFER_SIZE = 1104
    Friend Const PSKEY_HIDIO_UART = 1105
    Friend Const PSKEY_HIDIO_AGILENT_SP2 = 1106
    ''' <summary>
    ''' 1107, the last HIDIO key. Numbers 1108..1199 are unnamed before the boot mode section.
    ''' </summary>
    Friend Const PSKEY_HIDIO_AVAGO_LASER_CONFIG = 1107


    ''' <summary>
    ''' Same value as PSKBOOTMODE_KEY_LIST_0. PSKBOOTMODE_KEY_TABLE_0 is computed from
    ''' PSKBOOTMODE_KEY_LIST_0, so changing only this constant would not move the table.
    ''' </summary>
    Friend Const PSKBOOTMODE_SECTION = 1200

    ''' <summary>
    ''' The list key for boot mode b is 1200 + b, for example 1203 for mode 3.
    ''' </summary>
    Friend Const PSKBOOTMODE_KEY_LIST_0 = 1200

    ''' <summary>
    ''' These two sizes fix the layout of the whole boot mode area. PSKBOOTMODE_KEY_TABLE_0 and
    ''' PSKLAST_BOOTMODE_KEY are computed from them and move with any change.
    ''' </summary>
    Friend Const MAX_BOOTMODES = 8
    ''' <summary>
    ''' Halving this to 32 would give PSKLAST_BOOTMODE_KEY = 1208 + 8 * 32 - 1 = 1463. The table
    ''' start at 1208 would stay where it is, since it depends only on PSKBOOTMODE_KEY_LIST_0 and
    ''' MAX_BOOTMODES.
    ''' </summary>
    Friend Const MAX_KEYS_PER_BOOTMODE = 64

    ''' <summary>
    ''' The table starts right after one list key per boot mode: 1200 + 8 = 1208. With the current
    ''' sizes the list keys occupy 1200..1207. Raising MAX_BOOTMODES shifts the table start and
    ''' everything derived from it.
    ''' </summary>
    Friend Const PSKBOOTMODE_KEY_TABLE_0 = (PSKBOOTMODE_KEY_LIST_0 + MAX_BOOTMODES)

    ''' <summary>
    ''' Evaluates to 1208 + 8 * 64 - 1 = 1719, the last number of the table that starts at
    ''' PSKBOOTMODE_KEY_TABLE_0. Multiplication binds before addition, so the range 1208..1719 holds
    ''' exactly 512 slots. Changing either MAX_BOOTMODES or MAX_KEYS_PER_BOOTMODE moves this bound.
    ''' </summary>
    Friend Const PSKLAST_BOOTMODE_KEY = (PSKBOOTMODE_KEY_TABLE_0 + MAX_BOOTMODES * MAX_KEYS_PER_BOOTMODE - 1)

    ''' <summary>
    ''' &amp;H2000 is 8192, the same value as PSKEY_DO_NOT_USE3. No named number lies between
    ''' PSKLAST_BOOTMODE_KEY (1719) and this base.
    ''' </summary>
    Friend Const PSKEXTENSION = &H2000
    ''' <summary>
    ''' Only PSKEY_EXTENDED_STUB is derived from PSKEXTENSION (8192 + 1 = 8193). Every later number
    ''' in this area is a literal and would not follow a change to the base.
    ''' </summary>
    Friend Const PSKEY_DO_NOT_USE3 = &H2000
    ''' <summary>
    ''' 8193. Numbers 8194..8291 have no name before PSKFAKEHOST at 8292.
    ''' </summary>
    Friend Const PSKEY_EXTENDED_STUB = PSKEXTENSION + 1

    ''' <summary>
    ''' &amp;H2064 is 8192 + 100, that is PSKEXTENSION + 100. It equals 8292 written in decimal, the
    ''' same number as PSKEY_SAVED_EVENT_FILTER_0 below, so both names resolve to one key.
    ''' </summary>
    Friend Const PSKFAKEHOST As Integer = &H2064 'have to sign which includes HCI command 
    ''' <summary>
    ''' The 64 saved event filter keys run from 8292 to 8355, with index n at 8292 + n. Numbers
    ''' 8356..8387 have no name before PSKEY_AUTO_PAGE_SCAN_TYPE.
    ''' </summary>
    Friend Const PSKEY_SAVED_EVENT_FILTER_0 = 8292
    Friend Const PSKEY_SAVED_EVENT_FILTER_1 = 8293
    Friend Const PSKEY_SAVED_EVENT_FILTER_2 = 8294
    Friend Const PSKEY_SAVED_EVENT_FILTER_3 = 8295
    Friend Const PSKEY_SAVED_EVENT_FILTER_4 = 8296
    Friend Const PSKEY_SAVED_EVENT_FILTER_5 = 8297
    Friend Const PSKEY_SAVED_EVENT_FILTER_6 = 8298
    Friend Const PSKEY_SAVED_EVENT_FILTER_7 = 8299
    Friend Const PSKEY_SAVED_EVENT_FILTER_8 = 8300
    Friend Const PSKEY_SAVED_EVENT_FILTER_9 = 8301
    Friend Const PSKEY_SAVED_EVENT_FILTER_10 = 8302
    Friend Const PSKEY_SAVED_EVENT_FILTER_11 = 8303
    Friend Const PSKEY_SAVED_EVENT_FILTER_12 = 8304
    Friend Const PSKEY_SAVED_EVENT_FILTER_13 = 8305
    Friend Const PSKEY_SAVED_EVENT_FILTER_14 = 8306
    Friend Const PSKEY_SAVED_EVENT_FILTER_15 = 8307
    Friend Const PSKEY_SAVED_EVENT_FILTER_16 = 8308
    Friend Const PSKEY_SAVED_EVENT_FILTER_17 = 8309
    Friend Const PSKEY_SAVED_EVENT_FILTER_18 = 8310
    Friend Const PSKEY_SAVED_EVENT_FILTER_19 = 8311
    Friend Const PSKEY_SAVED_EVENT_FILTER_20 = 8312
    Friend Const PSKEY_SAVED_EVENT_FILTER_21 = 8313
    Friend Const PSKEY_SAVED_EVENT_FILTER_22 = 8314
    Friend Const PSKEY_SAVED_EVENT_FILTER_23 = 8315
    Friend Const PSKEY_SAVED_EVENT_FILTER_24 = 8316
    Friend Const PSKEY_SAVED_EVENT_FILTER_25 = 8317
    Friend Const PSKEY_SAVED_EVENT_FILTER_26 = 8318
    Friend Const PSKEY_SAVED_EVENT_FILTER_27 = 8319
    Friend Const PSKEY_SAVED_EVENT_FILTER_28 = 8320
    Friend Const PSKEY_SAVED_EVENT_FILTER_29 = 8321
    Friend Const PSKEY_SAVED_EVENT_FILTER_30 = 8322
    Friend Const PSKEY_SAVED_EVENT_FILTER_31 = 8323
    ''' <summary>
    ''' 8324 = 8292 + 32, the first slot in the upper half of the 64 filter slots.
    ''' </summary>
    Friend Const PSKEY_SAVED_EVENT_FILTER_32 = 8324
    Friend Const PSKEY_SAVED_EVENT_FILTER_33 = 8325
    Friend Const PSKEY_SAVED_EVENT_FILTER_34 = 8326
    Friend Const PSKEY_SAVED_EVENT_FILTER_35 = 8327
    Friend Const PSKEY_SAVED_EVENT_FILTER_36 = 8328
    Friend Const PSKEY_SAVED_EVENT_FILTER_37 = 8329
    Friend Const PSKEY_SAVED_EVENT_FILTER_38 = 8330
    Friend Const PSKEY_SAVED_EVENT_FILTER_39 = 8331
    Friend Const PSKEY_SAVED_EVENT_FILTER_40 = 8332
    Friend Const PSKEY_SAVED_EVENT_FILTER_41 = 8333
    Friend Const PSKEY_SAVED_EVENT_FILTER_42 = 8334
    Friend Const PSKEY_SAVED_EVENT_FILTER_43 = 8335
    Friend Const PSKEY_SAVED_EVENT_FILTER_44 = 8336
    Friend Const PSKEY_SAVED_EVENT_FILTER_45 = 8337
    Friend Const PSKEY_SAVED_EVENT_FILTER_46 = 8338
    Friend Const PSKEY_SAVED_EVENT_FILTER_47 = 8339
    Friend Const PSKEY_SAVED_EVENT_FILTER_48 = 8340
    Friend Const PSKEY_SAVED_EVENT_FILTER_49 = 8341
    Friend Const PSKEY_SAVED_EVENT_FILTER_50 = 8342
    Friend Const PSKEY_SAVED_EVENT_FILTER_51 = 8343
    Friend Const PSKEY_SAVED_EVENT_FILTER_52 = 8344
    Friend Const PSKEY_SAVED_EVENT_FILTER_53 = 8345
    Friend Const PSKEY_SAVED_EVENT_FILTER_54 = 8346
    Friend Const PSKEY_SAVED_EVENT_FILTER_55 = 8347
    Friend Const PSKEY_SAVED_EVENT_FILTER_56 = 8348
    Friend Const PSKEY_SAVED_EVENT_FILTER_57 = 8349
    Friend Const PSKEY_SAVED_EVENT_FILTER_58 = 8350
    Friend Const PSKEY_SAVED_EVENT_FILTER_59 = 8351
    Friend Const PSKEY_SAVED_EVENT_FILTER_60 = 8352
    Friend Const PSKEY_SAVED_EVENT_FILTER_61 = 8353
    Friend Const PSKEY_SAVED_EVENT_FILTER_62 = 8354
    ''' <summary>
    ''' 8355 = 8292 + 63, the last filter slot.
    ''' </summary>
    Friend Const PSKEY_SAVED_EVENT_FILTER_63 = 8355
    Friend Const PSKEY_AUTO_PAGE_SCAN_TYPE = 8388
    ''' <summary>
    ''' 8389. PSKEY_SAVED_EVENT_FILTER_ORDER lies outside the slot range 8292..8355, so a loop over
    ''' filter indexes 0 to 63 never reaches it.
    ''' </summary>
    Friend Const PSKEY_SAVED_EVENT_FILTER_ORDER = 8389
    Friend Const PSKEY_AUTO_PAGE_SCAN_ACTIVITY = 8390
    ''' <summary>
    ''' 8391, one below PSKFM.
    ''' </summary>
    Friend Const PSKEY_AUTO_PAGE_SCAN_ENABLE = 8391
    ''' <summary>
    ''' FM keys run from 8392 to 8442. Numbers 8443..8491 are unnamed before PSKHWPATCH.
    ''' </summary>
    Friend Const PSKFM = 8392
    ''' <summary>
    ''' Equal to PSKFM, so the base also names the first FM key.
    ''' </summary>
    Friend Const PSKEY_FM_SNR_ADJUST = 8392
    Friend Const PSKEY_FM_RSSI_ADJUST = 8393
    Friend Const PSKEY_FM_MUTE_COEFFS_SOFT = 8394
    Friend Const PSKEY_FM_MUTE_COEFFS_NONE = 8395
    Friend Const PSKEY_FM_BLEND_COEFFS_SOFT = 8396
    Friend Const PSKEY_FM_BLEND_COEFFS_SWITCHED = 8397
    Friend Const PSKEY_FM_BLEND_COEFFS_MONO = 8398
    Friend Const PSKEY_FM_BLEND_STEREO_THRESHOLD = 8399
    Friend Const PSKEY_FM_TONEREJ_THRESH_ADAPT = 8400
    Friend Const PSKEY_FM_TONEREJ_FREQS = 8401
    Friend Const PSKEY_FM_STEREO_THRESHOLD = 8402
    Friend Const PSKEY_FM_LR_SWAP = 8403
    Friend Const PSKEY_FM_AUDIO_PAUSE_IGNORE = 8404
    Friend Const PSKEY_FM_AUDIO_ROUTING = 8405
    Friend Const PSKEY_FM_IF_COUNTER_INT_TIME = 8406
    Friend Const PSKEY_FM_NARROW_THRESHOLDS = 8407
    Friend Const PSKEY_FM_FILTER_SELECT = 8408
    Friend Const PSKEY_FM_RSSI_FILT_SPEED = 8409
    Friend Const PSKEY_FM_FREQ_STEP = 8410
    Friend Const PSKEY_FM_SETTLE_TIME = 8411
    Friend Const PSKEY_FM_API_TRANSPORT = 8412
    Friend Const PSKEY_FM_API_OPTIONS = 8413
    Friend Const PSKEY_FM_I2C_SLAVE_ADDRESS = 8414
    Friend Const PSKEY_FM_I2C_SLAVE_INT_DURATION = 8415
    Friend Const PSKEY_FM_RDS_ERROR_SENSITIVITY = 8416
    Friend Const PSKEY_FM_RBDS_MAX_E_BLOCKS = 8417
    Friend Const PSKEY_FM_RDS_BLOCKS_TO_SYNC = 8418
    Friend Const PSKEY_FM_BAND_FREQS = 8419
    Friend Const PSKEY_FM_I2C_SLAVE_PULL_CONTROL = 8420
    Friend Const PSKEY_FM_DEMOD_CONFIG = 8421
    Friend Const PSKEY_FM_RDS_PI_TIMEOUTS = 8422
    Friend Const PSKEY_FM_HW_CONFIG = 8423
    Friend Const PSKEY_FM_MUTE_RSSI = 8424
    Friend Const PSKEY_FM_AGC_CONFIG = 8425
    Friend Const PSKEY_FM_AGC_GAIN_MIN = 8426
    Friend Const PSKEY_FM_AGC_GAIN_MAX = 8427
    Friend Const PSKEY_FM_AGC_GAIN_FORCE = 8428
    Friend Const PSKEY_FM_AGC_THRESH_ADC = 8429
    Friend Const PSKEY_FM_AGC_THRESH_RSSI = 8430
    Friend Const PSKEY_FM_AGC_RSSI_DELAY = 8431
    Friend Const PSKEY_FM_IMAGE_TRIM_CONFIG = 8432
    Friend Const PSKEY_FM_POLL_PERIOD = 8433
    Friend Const PSKEY_FM_AUDIO_RATEMATCHING = 8434
    Friend Const PSKEY_FM_IF_COUNTER_SCALING = 8435
    Friend Const PSKEY_FM_MMU_CONFIG = 8436
    Friend Const PSKEY_FM_COMMANDS = 8437
    Friend Const PSKEY_FM_AUDIO_PAUSE_HOLDOFF = 8438
    Friend Const PSKEY_FM_IF_COUNTER_HOLDOFF = 8439
    Friend Const PSKEY_FM_RDS_BYTE_COUNT_FOR_INT = 8440
    Friend Const PSKEY_FM_LNA_TUNE = 8441
    ''' <summary>
    ''' 8442 = 8392 + 50, the last FM key, which makes 51 FM keys in all.
    ''' </summary>
    Friend Const PSKEY_FM_LNA_BIAS = 8442
    ''' <summary>
    ''' 8492 = 8192 + 300, and it is also PSKEY_PATCH50, so a lookup of 8492 by value finds both
    ''' names.
    ''' </summary>
    Friend Const PSKHWPATCH = 8492

    ''' <summary>
    ''' Patch indexes are split across three blocks: 0..49 at 150..199, 50..99 here at 8492..8541,
    ''' and 100..199 at 8692..8791. Within this block PSKEY_PATCHn = PSKHWPATCH + (n - 50), for
    ''' example PATCH75 = 8517. No single base gives the number for every index.
    ''' </summary>
    Friend Const PSKEY_PATCH50 = 8492
    Friend Const PSKEY_PATCH51 = 8493
    Friend Const PSKEY_PATCH52 = 8494
    Friend Const PSKEY_PATCH53 = 8495
    Friend Const PSKEY_PATCH54 = 8496
    Friend Const PSKEY_PATCH55 = 8497
    Friend Const PSKEY_PATCH56 = 8498
    Friend Const PSKEY_PATCH57 = 8499
    Friend Const PSKEY_PATCH58 = 8500
    Friend Const PSKEY_PATCH59 = 8501
    Friend Const PSKEY_PATCH60 = 8502
    Friend Const PSKEY_PATCH61 = 8503
    Friend Const PSKEY_PATCH62 = 8504
    Friend Const PSKEY_PATCH63 = 8505
    Friend Const PSKEY_PATCH64 = 8506
    Friend Const PSKEY_PATCH65 = 8507
    Friend Const PSKEY_PATCH66 = 8508
    Friend Const PSKEY_PATCH67 = 8509
    Friend Const PSKEY_PATCH68 = 8510
    Friend Const PSKEY_PATCH69 = 8511
    Friend Const PSKEY_PATCH70 = 8512
    Friend Const PSKEY_PATCH71 = 8513
    Friend Const PSKEY_PATCH72 = 8514
    Friend Const PSKEY_PATCH73 = 8515
    Friend Const PSKEY_PATCH74 = 8516
    Friend Const PSKEY_PATCH75 = 8517
    Friend Const PSKEY_PATCH76 = 8518
    Friend Const PSKEY_PATCH77 = 8519
    Friend Const PSKEY_PATCH78 = 8520
    Friend Const PSKEY_PATCH79 = 8521
    Friend Const PSKEY_PATCH80 = 8522
    Friend Const PSKEY_PATCH81 = 8523
    Friend Const PSKEY_PATCH82 = 8524
    Friend Const PSKEY_PATCH83 = 8525
    Friend Const PSKEY_PATCH84 = 8526
    Friend Const PSKEY_PATCH85 = 8527
    Friend Const PSKEY_PATCH86 = 8528
    Friend Const PSKEY_PATCH87 = 8529
    Friend Const PSKEY_PATCH88 = 8530
    Friend Const PSKEY_PATCH89 = 8531
    Friend Const PSKEY_PATCH90 = 8532
    Friend Const PSKEY_PATCH91 = 8533
    Friend Const PSKEY_PATCH92 = 8534
    Friend Const PSKEY_PATCH93 = 8535
    Friend Const PSKEY_PATCH94 = 8536
    Friend Const PSKEY_PATCH95 = 8537
    Friend Const PSKEY_PATCH96 = 8538
    Friend Const PSKEY_PATCH97 = 8539
    Friend Const PSKEY_PATCH98 = 8540
    ''' <summary>
    ''' 8541 = 8492 + (99 - 50), the last patch in this block.
    ''' </summary>
    Friend Const PSKEY_PATCH99 = 8541
    ''' <summary>
    ''' One past PSKEY_PATCH99 (8541). The keys listed under it do not start here; they run downward
    ''' from 8691 to 8654, leaving 8542..8653 unnamed.
    ''' </summary>
    Friend Const PSKSYSB3 = 8542

    ''' <summary>
    ''' Numbers in this block count down. The highest, 8691, sits directly below PSKSWPATCH2 (8692),
    ''' where the patch block begins.
    ''' </summary>
    Friend Const PSKEY_ANA_IF_FTRIM = 8691
    ''' <summary>
    ''' 8690 = 8691 - 1. A key declared k places after PSKEY_ANA_IF_FTRIM has the value 8691 - k, so
    ''' PSKEY_PANIC_ON_FAULT, 37 places down, is 8654.
    ''' </summary>
    Friend Const PSKEY_MR_ANA_IF_FTRIM = 8690
    Friend Const PSKEY_DEEP_SLEEP_EXTERNAL_CLOCK_PULL_CONTROL = 8689
    Friend Const PSKEY_MISC_PULL_CONTROL = 8688
    Friend Const PSKEY_RF_RESONANTS_LO = 8687
    Friend Const PSKEY_RF_RESONANTS_HI = 8686
    Friend Const PSKEY_CHAN_0_FREQ_HALF_MHZ = 8685
    Friend Const PSKEY_PROG_ADAPTIVE_WAIT_EN = 8684
    Friend Const PSKEY_PROG_ASYNC_EN = 8683
    Friend Const PSKEY_PROG_PAGE_SIZE = 8682
    Friend Const PSKEY_ANA_TX_MIXER_CONFIG = 8681
    Friend Const PSKEY_EXTERNAL_SLOW_CLOCK_CALIBRATION_SAMPLES = 8680
    Friend Const PSKEY_EXTERNAL_SLOW_CLOCK_CALIBRATION_ATTEMPTS = 8679
    Friend Const PSKEY_EXTERNAL_SLOW_CLOCK_CALIBRATION_INTERVAL = 8678
    Friend Const PSKEY_CLKSW_HW_CONFIG = 8677
    Friend Const PSKEY_DEEP_SLEEP_EXTERNAL_CLOCK_SOURCE = 8676
    Friend Const PSKEY_LO_LVL_TARGET = 8675
    Friend Const PSKEY_MR_ANA_TX_MIXER_CONFIG = 8674
    Friend Const PSKEY_TEMPERATURE_VS_DELTA_INTERNAL_PA_MR = 8673
    Friend Const PSKEY_BT_LO_OPTIMISE_FREQS = 8672
    Friend Const PSKEY_CODEC_MIN_CPU_CLOCK = 8671
    Friend Const PSKEY_EXTERNAL_SLOW_CLOCK_DEFAULT_FREQ = 8670
    Friend Const PSKEY_ANA_TX_IF_FTRIM = 8669
    Friend Const PSKEY_MR_RX_FILTER_TRIM_POINTS = 8668
    Friend Const PSKEY_MR_RX_GOLDEN_CURVE_SHAPE = 8667
    Friend Const PSKEY_MR_ENABLE_RX_GOLDEN_CURVE_TRIM = 8666
    Friend Const PSKEY_SLOW_CLOCK_CURVE = 8665
    Friend Const PSKEY_SLOW_CLOCK_TEMP_HYSTERESIS = 8664
    Friend Const PSKEY_CODEC_SOFT_START_OPTIONS = 8663
    Friend Const PSKEY_CODEC_SOFT_START_DELAY = 8662
    Friend Const PSKEY_MIN_CPU_CLOCK = 8661
    Friend Const PSKEY_INITIAL_IQ_LVL = 8660
    Friend Const PSKEY_SLOW_CLOCK_SNIFF_SAMPLING = 8659
    Friend Const PSKEY_IQ_TRIM_CONTROL = 8658
    ''' <summary>
    ''' The names at 8657, 8656 and 8655 repeat the ending of PSKEY_TX_OFFSET_HALF_MHZ at 535 but
    ''' are distinct keys.
    ''' </summary>
    Friend Const PSKEY_CLASS1_TX_OFFSET_HALF_MHZ = 8657
    Friend Const PSKEY_MR_TX_OFFSET_HALF_MHZ = 8656
    Friend Const PSKEY_MR_CLASS1_TX_OFFSET_HALF_MHZ = 8655
    ''' <summary>
    ''' 8654, the lowest key of this block. The block holds 8691 - 8654 + 1 = 38 keys with no gap.
    ''' </summary>
    Friend Const PSKEY_PANIC_ON_FAULT = 8654

    ''' <summary>
    ''' 8692 = 8192 + 500. It equals PSKEY_PATCH100 and is one above PSKEY_ANA_IF_FTRIM.
    ''' </summary>
    Friend Const PSKSWPATCH2 = 8692

    ''' <summary>
    ''' PSKEY_PATCHn = PSKSWPATCH2 + (n - 100) for n from 100 to 199, for example PATCH150 = 8742.
    ''' </summary>
    Friend Const PSKEY_PATCH100 = 8692
    ''' <summary>
    ''' 8693 = PSKSWPATCH2 + (101 - 100).
    ''' </summary>
    Friend Const PSKEY_PATCH101 = 8693
    Friend Const PSKEY_PATCH102 = 8694
    Friend Const PSKEY_PATCH103 = 8695
    Friend Const PSKEY_PATCH104 = 8696
    Friend Const PSKEY_PATCH105 = 8697
    Friend Const PSKEY_PATCH106 = 8698
    Friend Const PSKEY_PATCH107 = 8699
    Friend Const PSKEY_PATCH108 = 8700
    Friend Const PSKEY_PATCH109 = 8701
    Friend Const PSKEY_PATCH110 = 8702
    Friend Const PSKEY_PATCH111 = 8703
    Friend Const PSKEY_PATCH112 = 8704
    Friend Const PSKEY_PATCH113 = 8705
    Friend Const PSKEY_PATCH114 = 8706
    Friend Const PSKEY_PATCH115 = 8707
    Friend Const PSKEY_PATCH116 = 8708
    Friend Const PSKEY_PATCH117 = 8709
    Friend Const PSKEY_PATCH118 = 8710
    Friend Const PSKEY_PATCH119 = 8711
    Friend Const PSKEY_PATCH120 = 8712
    Friend Const PSKEY_PATCH121 = 8713
    Friend Const PSKEY_PATCH122 = 8714
    Friend Const PSKEY_PATCH123 = 8715
    Friend Const PSKEY_PATCH124 = 8716
    Friend Const PSKEY_PATCH125 = 8717
    Friend Const PSKEY_PATCH126 = 8718
    Friend Const PSKEY_PATCH127 = 8719
    Friend Const PSKEY_PATCH128 = 8720
    Friend Const PSKEY_PATCH129 = 8721
    Friend Const PSKEY_PATCH130 = 8722
    Friend Const PSKEY_PATCH131 = 8723
    Friend Const PSKEY_PATCH132 = 8724
    Friend Const PSKEY_PATCH133 = 8725
    Friend Const PSKEY_PATCH134 = 8726
    Friend Const PSKEY_PATCH135 = 8727
    Friend Const PSKEY_PATCH136 = 8728
    Friend Const PSKEY_PATCH137 = 8729
    Friend Const PSKEY_PATCH138 = 8730
    Friend Const PSKEY_PATCH139 = 8731
    Friend Const PSKEY_PATCH140 = 8732
    Friend Const PSKEY_PATCH141 = 8733
    Friend Const PSKEY_PATCH142 = 8734
    Friend Const PSKEY_PATCH143 = 8735
    Friend Const PSKEY_PATCH144 = 8736
    Friend Const PSKEY_PATCH145 = 8737
    Friend Const PSKEY_PATCH146 = 8738
    Friend Const PSKEY_PATCH147 = 8739
    Friend Const PSKEY_PATCH148 = 8740
    Friend Const PSKEY_PATCH149 = 8741
    Friend Const PSKEY_PATCH150 = 8742
    Friend Const PSKEY_PATCH151 = 8743
    Friend Const PSKEY_PATCH152 = 8744
    Friend Const PSKEY_PATCH153 = 8745
    Friend Const PSKEY_PATCH154 = 8746
    Friend Const PSKEY_PATCH155 = 8747
    Friend Const PSKEY_PATCH156 = 8748
    Friend Const PSKEY_PATCH157 = 8749
    Friend Const PSKEY_PATCH158 = 8750
    Friend Const PSKEY_PATCH159 = 8751
    Friend Const PSKEY_PATCH160 = 8752
    Friend Const PSKEY_PATCH161 = 8753
    Friend Const PSKEY_PATCH162 = 8754
    Friend Const PSKEY_PATCH163 = 8755
    Friend Const PSKEY_PATCH164 = 8756
    Friend Const PSKEY_PATCH165 = 8757
    Friend Const PSKEY_PATCH166 = 8758
    Friend Const PSKEY_PATCH167 = 8759
    Friend Const PSKEY_PATCH168 = 8760
    Friend Const PSKEY_PATCH169 = 8761
    Friend Const PSKEY_PATCH170 = 8762
    Friend Const PSKEY_PATCH171 = 8763
    Friend Const PSKEY_PATCH172 = 8764
    Friend Const PSKEY_PATCH173 = 8765
    Friend Const PSKEY_PATCH174 = 8766
    Friend Const PSKEY_PATCH175 = 8767
    Friend Const PSKEY_PATCH176 = 8768
    Friend Const PSKEY_PATCH177 = 8769
    Friend Const PSKEY_PATCH178 = 8770
    Friend Const PSKEY_PATCH179 = 8771
    Friend Const PSKEY_PATCH180 = 8772
    Friend Const PSKEY_PATCH181 = 8773
    Friend Const PSKEY_PATCH182 = 8774
    Friend Const PSKEY_PATCH183 = 8775
    Friend Const PSKEY_PATCH184 = 8776
    Friend Const PSKEY_PATCH185 = 8777
    Friend Const PSKEY_PATCH186 = 8778
    Friend Const PSKEY_PATCH187 = 8779
    Friend Const PSKEY_PATCH188 = 8780
    Friend Const PSKEY_PATCH189 = 8781
    Friend Const PSKEY_PATCH190 = 8782
    Friend Const PSKEY_PATCH191 = 8783
    Friend Const PSKEY_PATCH192 = 8784
    Friend Const PSKEY_PATCH193 = 8785
    Friend Const PSKEY_PATCH194 = 8786
    Friend Const PSKEY_PATCH195 = 8787
    Friend Const PSKEY_PATCH196 = 8788
    Friend Const PSKEY_PATCH197 = 8789
    Friend Const PSKEY_PATCH198 = 8790
    ''' <summary>
    ''' 8791 = 8692 + (199 - 100), the number of the highest patch index in the module.
    ''' </summary>
    Friend Const PSKEY_PATCH199 = 8791
    ''' <summary>
    ''' One past PSKEY_PATCH199 (8791), so it is the first number after the last named extension
    ''' key.
    ''' </summary>
    Friend Const PSK_EXTENSION_NEXT = 8792

    ''' <summary>
    ''' &amp;HFFFF is 65535, the largest unsigned 16-bit value and above every other key in this
    ''' module.
    ''' </summary>
    Friend Const PSKEY_DO_NOT_USE2 = &HFFFF

#Region "Menus"


    ''' <summary>
    ''' A value type: assigning or passing a MenuBoton copies the two references. Copies still point
    ''' at the same MenuItem and ToolBarButton, and reassigning a field on a copy leaves the
    ''' original unchanged. Both fields are Nothing in a default instance.
    ''' </summary>
    Public Structure MenuBoton
        ''' <summary>
        ''' Holds only a reference to the MenuItem. The item stays in whatever menu it was added to,
        ''' and setting this field to Nothing does not take it out of that menu.
        ''' </summary>
        Public Menu As MenuItem
        ''' <summary>
        ''' Nothing in the structure ties Boton to Menu, so one may be set while the other is
        ''' Nothing. Test each field before using it.
        ''' </summary>
        Public Boton As ToolBarButton
    End Structure


#End Region


End Module
