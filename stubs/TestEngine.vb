' Stand-in for the CSR TestEngine library (a Windows DLL) and for the BN3000 module behind it.
' The module's persistent store is the text file <device>.psr in the current directory (csr0.psr
' for \\.\csr0): one PS key a line, "&KKKK = WWWW WWWW ...", and one line "pio = DDDD VVVV" with
' the PIO direction and value words, all in hex. No file means no module plugged in.
Public Module TestEngine

    ' User value n is PS key PSKUSRB + n.
    Private Const PSKUSRB As Integer = 650
    ''' <summary>
    ''' Emulates the module's persistent store with one in-memory dictionary of PS key words plus
    ''' the two PIO words. The dictionary is loaded from the store file when the engine opens, and
    ''' after each write or clear the whole file is rewritten with keys in ascending order. Every
    ''' other call checks its handle against the single open one, so it fails before openTestEngine
    ''' succeeds and after closeTestEngine. The store argument is ignored, so all stores share one
    ''' set of keys.
    ''' </summary>
    Private Const PSKEY_BDADDR As Integer = 1

    Private handle As Integer
    Private storePath As String
    Private store As New Dictionary(Of Integer, UShort())
    Private pio(1) As UShort

    Public Function openTestEngine(ByVal transport As Integer, ByVal device As String, ByVal dataRate As Integer, ByVal retryTimeOut As Integer, ByVal usbTimeOut As Integer) As Integer
        storePath = Path.Combine(Directory.GetCurrentDirectory(), device.Substring(device.LastIndexOf("\") + 1) & ".psr")
        If Not File.Exists(storePath) Then Return 0
        store.Clear()
        For Each line As String In File.ReadAllLines(storePath)
            Dim parts() As String = line.Split("="c)
            If parts.Length <> 2 Then Continue For
            Dim words() As UShort = parts(1).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(w) Convert.ToUInt16(w, 16)).ToArray()
            If parts(0).Trim() = "pio" Then
                pio = words
            Else
                store(Convert.ToInt32(parts(0).Trim().TrimStart("&"c), 16)) = words
            End If
        Next
        handle = 1
        Return handle
    End Function

    Public Function closeTestEngine(ByVal handle As Integer) As Integer
        If Not IsOpen(handle) Then Return 0
        TestEngine.handle = 0
        Return 1
    End Function

    Public Function psRead(ByVal handle As Integer, ByVal psKey As UShort, ByVal store As UShort, ByVal arrayLen As UShort, ByVal data() As UShort, ByRef len As UShort) As Integer
        Return ReadKey(handle, psKey, arrayLen, data, len)
    End Function

    Public Function psWrite(ByVal handle As Integer, ByVal psKey As UShort, ByVal store As UShort, ByVal length As UShort, ByVal data() As UShort) As Integer
        Return WriteKey(handle, psKey, length, data)
    End Function

    Public Function psClear(ByVal handle As Integer, ByVal psKey As UShort, ByVal store As UShort) As Integer
        If Not IsOpen(handle) Then Return 0
        TestEngine.store.Remove(psKey)
        Save()
        Return 1
    End Function

    Public Function psReadUsrValue(ByVal handle As Integer, ByVal key As UShort, ByVal maxLen As UShort, ByRef len As UShort, ByVal data() As UShort) As Integer
        Return ReadKey(handle, PSKUSRB + key, maxLen, data, len)
    End Function

    Public Function psWriteUsrValue(ByVal handle As Integer, ByVal key As UShort, ByVal length As UShort, ByVal data() As UShort) As Integer
        Return WriteKey(handle, PSKUSRB + key, length, data)
    End Function

    ''' <summary>
    ''' PSKEY_BDADDR holds {LAP bits 16..23, LAP bits 0..15, UAP, NAP}.
    ''' </summary>
    Public Function psReadBdAddr(ByVal handle As Integer, ByRef lap As UInteger, ByRef uap As Byte, ByRef nap As UShort) As Integer
        Dim words() As UShort = Nothing
        If Not IsOpen(handle) OrElse Not store.TryGetValue(PSKEY_BDADDR, words) Then Return 0
        lap = (CUInt(words(0)) << 16) Or words(1)
        uap = CByte(words(2))
        nap = words(3)
        Return 1
    End Function

    Public Function bccmdGetPio(ByVal handle As Integer, ByRef direction As UShort, ByRef value As UShort) As Integer
        If Not IsOpen(handle) Then Return 0
        direction = pio(0)
        value = pio(1)
        Return 1
    End Function

    Public Function bccmdSetWarmReset(ByVal handle As Integer, ByVal timeOut As Integer) As Integer
        Return If(IsOpen(handle), 1, 0)
    End Function

    Private Function IsOpen(ByVal handle As Integer) As Boolean
        Return handle <> 0 AndAlso handle = TestEngine.handle
    End Function

    Private Function ReadKey(ByVal handle As Integer, ByVal key As Integer, ByVal maxLen As Integer, ByVal data() As UShort, ByRef len As UShort) As Integer
        Dim words() As UShort = Nothing
        If Not IsOpen(handle) OrElse Not store.TryGetValue(key, words) Then Return 0
        len = CUShort(Math.Min(words.Length, Math.Min(maxLen, data.Length)))
        Array.Copy(words, data, len)
        Return 1
    End Function

    Private Function WriteKey(ByVal handle As Integer, ByVal key As Integer, ByVal length As Integer, ByVal data() As UShort) As Integer
        If Not IsOpen(handle) Then Return 0
        store(key) = data.Take(length).ToArray()
        Save()
        Return 1
    End Function

    Private Sub Save()
        Dim lines As New List(Of String)
        For Each key As Integer In store.Keys.OrderBy(Function(k) k)
            lines.Add("&" & key.ToString("X4") & " = " & String.Join(" ", store(key).Select(Function(w) w.ToString("X4"))))
        Next
        lines.Add("pio = " & pio(0).ToString("X4") & " " & pio(1).ToString("X4"))
        File.WriteAllLines(storePath, lines)
    End Sub

End Module
