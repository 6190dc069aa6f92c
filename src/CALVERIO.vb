<ComClass(CALVERIO.ClassId, CALVERIO.InterfaceId, CALVERIO.EventsId)> _
Public Class CALVERIO

#Region "COM GUIDs"
    ''' <summary>
    ''' These GUIDs identify the class and its interfaces to COM clients. Changing them breaks
    ''' existing registrations.
    ''' </summary>
    Public Const ClassId As String = "bc062db6-fbbe-4c59-946b-d09d056070d8"
    Public Const InterfaceId As String = "d749b805-457a-49e1-b7ab-52bf72aa66f8"
    Public Const EventsId As String = "59225b6d-48ef-400a-a0c7-4a18605f5fab"
#End Region

    Private DC590 As New DC590
    Private dC As New devConst
    ''' <summary>
    ''' This is the register cache. 0..19 are normal registers, and 32..44 are hidden ones that are
    ''' only read or written by single-shot frames.
    ''' </summary>
    Private pRegs(44) As Byte
    Private pAutoWrite As Boolean = False
    Private pAutoRead As Boolean = False
    Private pStat As Integer
    Private pMsb As Byte
    Private pLsb As Byte
    Private pOldVal As UInteger
    ''' <summary>
    ''' This is cleared by changes to ND, RD or registers 6..9. It is set by a write that carries
    ''' CAL without error, or by setting register 2 with CAL through regs.
    ''' </summary>
    Private pCalibrated As Boolean
    ''' <summary>
    ''' pAddr, pBit and pMsb are scratch values shared by every property. Each property sets them
    ''' before use.
    ''' </summary>
    Private pAddr As Byte
    Private pBit As Byte
    Private pEEpartID As String
    Private pPartIndex As Byte
    Private recString As String
#Region "DC590 Methods"

    'Probably don't want to lose connection to a COM port if one has been made. Check this flag before trying to open a new connection.
    '   but if one has already been established, allow a valid connection to be deleted and replaced with a new one.
    '   EnComm defaults to true except in the case of the CALVERIO demo board project, where another program may already have 
    '   control over the only available COM port. In this case EnComm should be set to false, thus bypassing internal DC590 commands.
    '   EnComm must be True to communicate with a 6951 over a Linduino.
    Public Sub New()
        DC590.EnComm = True  'default unless calling program changes it
        pCalibrated = False  'set false by default to force calibration.
    End Sub
    Public Function detectDLL() As Boolean
        detectDLL = DC590.detectDLL()
    End Function
    Public Function find590() As Boolean
        find590 = DC590.find590()
    End Function
    'Returns string read from $EE590 on the attached DC590B
    Public ReadOnly Property EE590(ByVal address As Short) As String
        Get
            EE590 = DC590(address)
        End Get
    End Property
    'Reads or sets Serial Nmber returned from $sn590 (wz\n\r) on DC1979
    Public Property SN590(Optional ByVal address As Short = -1) As String
        Get
            SN590 = DC590.SN590(address)
        End Get
        Set(ByVal value As String)
            DC590.SN590(address) = value
        End Set
    End Property
    'gets/sets addr590 via the property method
    Public Property addr590() As Short
        Get
            addr590 = DC590.addr590
        End Get
        Set(ByVal value As Short)
            DC590.addr590 = value
        End Set
    End Property
    'gets count590 via the property method
    Public ReadOnly Property count590() As Short
        Get
            count590 = DC590.count590
        End Get
    End Property
    '
    '   Function for writing to DC590 via the COM port
    '
    'builds the write string by calling buildWrString
    'then writes to a part if opening the COM port is successful
    Public Function writeRegs(ByVal startReg As Byte, ByVal endReg As Byte, _
                              Optional ByVal singleShot As Boolean = False, _
                              Optional ByVal showDialog As Boolean = True) As Integer
        'init variables
        Dim writeWrapped As Boolean
        Dim port As Integer
        Dim status As Integer = 0
        Dim returnVal As Integer
        Dim calWrite As Boolean
        Dim numBytes As Byte
        Dim iByte, lastByte As Byte
        Dim sendString As String = ""
        ' With EnComm off nothing is sent and 0 is returned, so pRegs stays the only copy of the
        ' values.
        If DC590.EnComm = False Then Return 0
        'check startReg/endReg validity
        'check both addresses
        If (startReg < 0 Or startReg > 44 Or (startReg > 19 And startReg < 32)) Then Exit Function
        If ((startReg <= 44 And endReg > 44) Or (startReg >= 32 And endReg < 32)) Then Exit Function
        'then do startReg vs. endReg
        If (startReg >= 32 And endReg < startReg) Then Exit Function
        'set flag and numBytes
        If startReg >= 32 Then       'writing to hidden regs only possible with singleShot method
            ' Hidden registers always go out as one frame per register, never as a burst.
            singleShot = True
            numBytes = CByte(endReg - startReg + 1)
        ElseIf endReg < startReg Then
            writeWrapped = True
            ' A wrapped range runs from startReg up to 19, then from 0 to endReg. Example:
            ' startReg 18 and endReg 1 give (19-18)+1+1+1 = 4 registers: 18, 19, 0, 1.
            numBytes = CByte((19 - startReg) + 1 + endReg + 1)
        Else
            'no writes to hidden regs, no wrap around
            numBytes = CByte(endReg - startReg + 1)
        End If
        'send the start address
        If singleShot = False Then
            ' The address byte is the register number shifted left one place, with bit 0 clear for
            ' a write. buildRdString sets bit 0 for a read. Example: register 3 sends "06" and
            ' register &H25 sends "4A".
            sendString = "xS" & formatHex(startReg * 2 Or 0)
        Else
            sendString = ""
        End If
        If writeWrapped = True Then
            lastByte = 19
        Else
            lastByte = endReg
        End If
        'loop through the registers you want and construt the DC590 command string. 
        For iByte = startReg To lastByte 'Sends writes to desired registers up to highest (19) or to some number before a loop wrap
            'buildWrString constructs the string to write to the DC590B device
            buildWrString(sendString, iByte, singleShot)
            ' The calibrated flag is raised only when register 2 is in the range and its cached
            ' bit 0 (CAL) is set at the moment the string is built.
            If iByte = 2 And getBits(pRegs(2), 0, 0) = 1 Then calWrite = True
        Next 'Each time through the loop, we append a little bit of the string.
        If writeWrapped Then 'At this point, we need to wrap around to address 0.
            For iByte = 0 To endReg
                buildWrString(sendString, iByte, singleShot)
                If iByte = 2 And getBits(pRegs(2), 0, 0) = 1 Then calWrite = True 'We want to mark that we have a pending calibration write
            Next
        End If
        ' In burst mode the data bytes follow a single address byte inside one x...X frame.
        ' Example: registers 3..4 give "xS06S<r3>S<r4>X". Single-shot frames already end with
        ' their own X.
        If singleShot = False Then sendString &= "X" 'process multiple writes in a single I2C Start address, BCX
        ' vbCr ends the command line sent to the DC590.
        sendString &= vbCr
        port = DC590.open590(showDialog)
        If port > 0 Then
            If DC590.write590(port, sendString) <> 0 Then status = 1 ' Nonzero if comm error. Calls Comm Lib DLL to write file
            returnVal = DC590.close590(port) ' // Zero if comm is successful
            If status = 1 Then
                If showDialog = True Then MsgBox(" COM Error writing to part." & StrDup(2, vbCrLf) & "Is the ribbon cable connected?")
                'don't set the "calibrated" flag if there was a COM error and we didn't write to the part
            Else
                ' This is reached only when the port opened and write590 returned 0.
                If calWrite = True Then pCalibrated = True
            End If
        Else
            status = -1
        End If
        ' The result is 1 after write590 reports an error, -1 when the port did not open, and 0
        ' otherwise.
        writeRegs = status
    End Function
    '// This function constructs the DC590 write string.
    '// Constructs the I2C transmit string for the DC590:
    Private Function buildWrString(ByRef sendString As String, ByVal regAddr As Byte, _
                                    ByVal singleShot As Boolean) As Integer
        Dim bytesAdded As Integer = 0
        If singleShot Then
            ' A single-shot frame per register is "xS" + address byte + "S" + data + "X", 8
            ' characters. Example: register &H25 holding &H12 gives "xS4AS12X".
            sendString &= "xS" & formatHex(regAddr * 2 Or 0) & "S" & formatHex(pRegs(regAddr)) & "X"
            bytesAdded = bytesAdded + 8
        Else
            ' Burst mode appends only "S" + data, 3 characters; writeRegs has already sent the
            ' address once.
            sendString = sendString & "S" & formatHex(pRegs(regAddr))
            bytesAdded = bytesAdded + 3
        End If
        buildWrString = bytesAdded
    End Function

#End Region

#Region "Reads from and writes to the COM port via the DC590B device"
    'readEE reads the EE portion of the DC590B and stores the results in the DC590.EE590 array
    Public Function readEE(Optional ByVal showDialog As Boolean = True) As Integer
        ' With EnComm off the EE data is not touched and 0 is returned.
        If DC590.EnComm = False Then Return 0
        Dim port As Integer
        Dim status As Integer
        port = DC590.open590(showDialog)
        If port > 0 Then
            status = DC590.getBoardEE(port) 'getBoardEE fills DC590.EE590
            status = status Or DC590.close590(port)
            If status Then
                If showDialog = True Then MsgBox(" COM Error reading from part." & StrDup(2, vbCrLf) & "Is the ribbon cable connected?")
                ' The results are 0 for success, -1 when the port did not open, and -3 when
                ' getBoardEE or close590 reports an error.
                Return -3
            End If
            readEE = 0
        Else
            readEE = -1
        End If
    End Function
    '
    '   Function for reading from DC590 over the COM port
    '
    'builds the read string by calling buildRdString (passing the string by reference) for each of the registers
    'then reads from a part
    '
    'module level variable recString is returned by ByRef in read590 and then
    'the values are stored in their respective registers

    ' Performs an I2C Read/Write. Writes one byte, the starting register. Reads one or more bytes starting at that
    ' register.
    Public Function readRegs(ByVal startReg As Byte, ByVal endReg As Byte, Optional ByVal singleShot As Boolean = False, Optional ByVal showDialog As Boolean = True, Optional ByVal readEE As Boolean = False) As Integer
        'init variables
        Dim readWrapped As Boolean
        Dim status As Integer = 0
        Dim port As Integer
        Dim numBytes As Integer = 0
        Dim numBytesBuf, iByte, lastByte As Integer
        Dim sendString As String = ""
        ' With EnComm off nothing is read and 0 is returned, leaving pRegs as it is.
        If DC590.EnComm = False Then Return 0
        'check startReg/endReg validity
        'check both addresses
        If (startReg < 0 Or startReg > 44 Or (startReg > 19 And startReg < 32)) Then Exit Function
        If ((startReg <= 44 And endReg > 44) Or (startReg >= 32 And endReg < 32)) Then Exit Function
        'then do startReg vs. endReg
        If (startReg >= 32 And endReg < startReg) Then Exit Function
        'set flag and numBytes
        If startReg >= 32 Then       'reading from hidden regs only possible with singleShot method
            singleShot = True
            numBytes = endReg - startReg + 1
        ElseIf endReg < startReg Then
            readWrapped = True
            ' This uses the same wrap rule as writeRegs: startReg 18 and endReg 1 read registers
            ' 18, 19, 0, 1.
            numBytes = (19 - startReg) + 1 + endReg + 1
        Else
            'no reads from hidden regs, no wrap around
            numBytes = endReg - startReg + 1
        End If

        'not readWrapped - set lastByte to correct value
        If readWrapped = True Then
            lastByte = 19
        Else
            lastByte = endReg
        End If

        'assemble the reads and writes needed to access the data
        If singleShot = False Then
            'multiple byte read
            buildRdString(sendString, startReg, numBytes)
        Else
            'can't read both regular and hidden registers at once - must use buildRdString separately
            'for both ranges.
            For iByte = startReg To lastByte
                ' A single-shot read is one "xS<addr>RX" frame per register. Example: register
                ' &H25 gives "xS4BRX".
                buildRdString(sendString, CByte(iByte), 1)
            Next
            If readWrapped Then
                For iByte = 0 To CType(endReg, Integer)
                    buildRdString(sendString, CByte(iByte), 1)
                Next
            End If
        End If

        'reads return 2 displayed bytes for every address byte read
        numBytes = 2 * numBytes
        ' A separate copy goes to read590 so numBytes keeps the expected count for the check
        ' below. Example: 4 registers expect 8 hex characters.
        numBytesBuf = numBytes
        sendString &= vbCr
        port = DC590.open590(showDialog)
        ' -1 means the port did not open and nothing was sent.
        If port <= 0 Then
            readRegs = -1
            Exit Function
        End If

        status = DC590.read590(port, sendString, recString, numBytesBuf, 1) ' Gets data into module data variable
        ' getBoardEE runs before close590 so that it uses the same open port.
        If readEE = True Then status = status Or DC590.getBoardEE(port)
        status = status Or DC590.close590(port)
        '// If numBytesBuf is not equal to numBytes, we have a comm error
        '// If comm error occurred, display error message
        If status <> 0 Or numBytesBuf <> numBytes Then
            If showDialog = True Then MsgBox(" COM Error reading from part." & StrDup(2, vbCrLf) & "Is the ribbon cable connected?")
            readRegs = 1
            ' Return overrides the readRegs = 1 assignment, so the caller sees -3. pRegs is not
            ' updated on this path, and its old values stay in place.
            Return -3
        Else
            status = 0
        End If

        'parse and process rxBuffer - build an array of integers, one element for each register address
        Dim offset As Integer = 0
        For iByte = startReg To lastByte '(unless readWrapped, lastByte <- endReg
            ' Each register comes back as two hex characters, in the order the reads were
            ' requested. Mid is 1-based, so offset 0 takes characters 1 and 2. Example: "4A" gives
            ' Val("&H4A") = 74.
            pRegs(iByte) = CByte(Val("&H" & Mid(recString, 2 * offset + 1, 2)))
            offset = offset + 1
        Next
        If readWrapped Then
            For iByte = 0 To CType(endReg, Integer)
                ' After register 19 the parse continues at register 0 with the same running
                ' offset.
                pRegs(iByte) = CByte(Val("&H" & Mid(recString, 2 * offset + 1, 2)))
                offset = offset + 1
            Next
        End If
        ' The result is 0 after a read whose length and close status both checked out.
        readRegs = status
    End Function
    '   Function that constructs the DC590 read string.
    Private Function buildRdString(ByRef sendString As String, ByVal regAddr As Byte, _
                                   ByVal numBytes As Integer) As Integer
        'process singleShot read
        Dim bytesAdded As Integer = 0
        ' The read address byte has bit 0 set, so register 5 gives "0B". Each R asks for one byte.
        ' Example: a burst over registers 5..6 is "xS0BRRX".
        sendString = sendString & "xS" & formatHex(2 * regAddr Or 1)
        bytesAdded += 4
        sendString = sendString & StrDup(numBytes, "R")
        bytesAdded += numBytes
        sendString = sendString & "X"
        bytesAdded += 1
        buildRdString = bytesAdded
    End Function
    Private Function formatHex(ByVal iByte As Integer) As String
        ' This clamps to 00..FF and pads to two digits, since Hex(10) gives "A". Every byte then
        ' takes exactly two characters in the command string.
        If iByte > &HFF Then
            formatHex = "FF"
        ElseIf iByte < 0 Then
            formatHex = "00"
        ElseIf iByte < &H10 Then
            formatHex = "0" & Hex(iByte)
        Else
            formatHex = Hex(iByte)
        End If
    End Function
#End Region

#Region "Wrapper Methods"
#Region " Option bits for register values "
    Public Property AutoWrite() As Boolean
        Get
            AutoWrite = pAutoWrite
        End Get
        Set(ByVal value As Boolean)
            ' With AutoWrite on, every setter sends its register at once. With it off, setters
            ' change only pRegs, and writeRegs must be called later.
            pAutoWrite = value
        End Set
    End Property
    Public Property AutoRead() As Boolean
        Get
            AutoRead = pAutoRead
        End Get
        Set(ByVal value As Boolean)
            ' With AutoRead on, every getter reads its register first. A failed read still returns
            ' the cached value, and the error status is kept only in pStat.
            pAutoRead = value
        End Set
    End Property
    Public ReadOnly Property Calibrated() As Boolean
        Get
            Calibrated = pCalibrated
        End Get
    End Property
#End Region

#Region "R0 (STATUS REGISTER)"

    Public Property ABSO() As Byte
        Get
            ' &H25 is register 37, a hidden register, so AutoRead and AutoWrite here go through
            ' single-shot frames.
            pAddr = &H25 : pBit = 5 'State of the VCO relative to the selected amplitude setting
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ABSO = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H25 : pBit = 5
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ABS43() As Byte
        Get
            pAddr = &H22
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ABS43 = getBits(pRegs(pAddr), 4, 3)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H22
            If value < 0 Or value > 3 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 4, 3)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ABS20() As Byte
        Get
            pAddr = &H22
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ABS20 = getBits(pRegs(pAddr), 2, 0)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H22
            If value < 0 Or value > 7 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 0)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ABSV() As Byte
        Get
            pAddr = &H21
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ABSV = getBits(pRegs(pAddr), 1, 0)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21
            If value < 0 Or value > 3 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 1, 0)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ALCMX() As Byte
        Get
            pAddr = &H24
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ALCMX = getBits(pRegs(pAddr), 2, 0)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H24
            If value < 0 Or value > 7 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 0)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ALCWN() As Byte
        Get
            pAddr = &H24
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ALCWN = getBits(pRegs(pAddr), 4, 3)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H24
            If value < 0 Or value > 3 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 4, 3)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property DIFFTN() As Byte
        Get
            pAddr = &H24
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            DIFFTN = getBits(pRegs(pAddr), 7, 6)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H24
            If value < 0 Or value > 3 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 6)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property DIFFTP() As Byte
        Get
            pAddr = &H21
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            DIFFTP = getBits(pRegs(pAddr), 4, 3)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21
            If value < 0 Or value > 3 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 4, 3)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property DISPD() As Byte
        Get
            pAddr = &H21 : pBit = 5
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            DISPD = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21 : pBit = 5
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public ReadOnly Property DLTM(ByVal output As Byte) As Byte
        Get
            If output < 0 Or output > 4 Then Exit Property
            ' Output 0..4 maps to hidden registers &H26..&H2A (38..42). An out-of-range output
            ' makes the getter return 0.
            pAddr = CType(&H26 + output, Byte) 'Indicates whether the divider is in maintenance or assist mode (based on sensed output frequency)
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            DLTM = getBits(pRegs(pAddr), 1, 0)
        End Get
    End Property

    Public ReadOnly Property DLYT(ByVal output As Byte) As Byte
        Get
            If output < 0 Or output > 4 Then Exit Property
            pAddr = CType(&H26 + output, Byte) 'Indicates whether the divider delay mode (none, analog, digital, both) most recently used
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            DLYT = getBits(pRegs(pAddr), 7, 2)
        End Get
    End Property

    Public Property FULOK() As Byte
        Get
            pAddr = &H25 'Fractional unlock detect latch
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            FULOK = getBits(pRegs(pAddr), 7, 7)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H25
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 7)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property FLOK() As Byte
        Get
            pAddr = &H25 'Fractional lock OK latch. Set HIGH once the fractional lock condition is achieved.
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            FLOK = getBits(pRegs(pAddr), 6, 6)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H25 'Set FLOK in register R37
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 6, 6)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    'HIDDENREG returns the register address ($20) where hidden registers begin in the CALVERIO
    Public ReadOnly Property HIDDENREG() As Byte
        Get
            HIDDENREG = 32   '32 = $20
        End Get
    End Property

    Public Property IT() As Byte
        Get
            pAddr = &H25
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ' Bit 2 of R37 is stored inverted, so IT = R37[1:0] + 4*(1 - R37[2]). Example:
            ' R37[2:0] = 011 reads as 3 + 4 = 7.
            pMsb = CByte(1 - getBits(pRegs(pAddr), 2, 2))
            IT = CByte(getBits(pRegs(pAddr), 1, 0) + 4 * pMsb)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H25
            If value < 0 Or value > 7 Then Exit Property 'Soft limits for itemp regs
            ' The setter applies the same inversion. Value 5 (101) is stored as 001, which reads
            ' back as 1 + 4 = 5.
            pMsb = CByte(1 - getBits(value, 2, 2))
            value = CByte(4 * pMsb + value Mod 4)
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 0)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ITORIDE() As Byte
        Get
            pAddr = &H25 'If VCOIT disabled, user-controlled VCO current overide
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ITORIDE = getBits(pRegs(pAddr), 3, 3)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H25
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 3, 3)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public ReadOnly Property NDO() As Short
        Get 'Reads R43 & R44, going ahead to read them if pAutoRead is true
            If pAutoRead Then pStat = readRegs(&H2B, &H2C)
            ' NDO is a 10-bit value made of R43[1:0] as the high bits and R44 as the low byte.
            ' Example: R43[1:0] = 2 and R44 = &H34 give 512 + 52 = 564.
            NDO = CShort((CUInt(getBits(pRegs(&H2B), 1, 0)) << 8) + pRegs(CType((&H2B + 1), Byte)))
        End Get
    End Property

    Public ReadOnly Property PASST() As Byte
        Get
            pAddr = &H2B 'readRegs, from R43[5:2], the assist period in 4 usec increments
            If pAutoRead Then pStat = readRegs(pAddr, pAddr) 'Go read the register if pAutoRead is set
            PASST = getBits(pRegs(pAddr), 5, 2)
        End Get
    End Property

    Public Property PUTB() As Byte
        Get
            pAddr = &H21 : pBit = 2 'VCO capacitor control: normal (0) or fast-calibration (1)
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            PUTB = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21 : pBit = 2
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property SETI() As Byte
        Get
            pAddr = &H23
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            SETI = getBits(pRegs(pAddr), 5, 0)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H23
            If value < 0 Or value > 63 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 5, 0)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property SRT() As Byte
        Get
            pAddr = &H24 : pBit = 5 'Switchcap reset active (1), or inactive (0)
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            SRT = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H24 : pBit = 5
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property TSDEL() As Byte
        Get
            pAddr = &H21 'Timer counter for delaying sta control signals that are time-sensitive
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            TSDEL = getBits(pRegs(pAddr), 7, 6)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H21
            If value < 0 Or value > 3 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 6)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    'ULOKCODE returns the value 52 ($34)
    Public ReadOnly Property ULOKCODE() As Byte
        Get
            ULOKCODE = 52   '52 = $34
        End Get
    End Property

    Public Property VCOIT() As Byte
        Get
            pAddr = &H25 : pBit = 4 'Auto-adjust VCO current bias temp as output frequency changes
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            VCOIT = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H25 : pBit = 4 'Auto-adjust VCO current bias temp as output frequency changes
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public ReadOnly Property VCOTR() As Byte
        Get
            pAddr = &H2B : pBit = 7 'VCO temp read
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            VCOTR = getBits(pRegs(pAddr), pBit, pBit)
        End Get
    End Property
#End Region
#End Region

#Region "R1 (STATUS REGISTER)"
#Region " Protected access for non-property members shared by Wrapper functions - including functions specific to these properties"
    Public Property regs(ByVal regAddr As Byte) As Byte
        Get
            ' regAddr must be 0..44, the bounds of pRegs.
            If pAutoRead Then pStat = readRegs(regAddr, regAddr)
            regs = pRegs(regAddr)
        End Get
        Set(ByVal value As Byte)
            pOldVal = pRegs(regAddr)
            pRegs(regAddr) = value
            If pAutoWrite Then pStat = writeRegs(regAddr, regAddr)
            ' Changes to registers 6..9 clear pCalibrated. Storing register 2 with CAL set marks
            ' the part calibrated here even when AutoWrite is off and nothing was sent.
            If (regAddr > 5 And regAddr < 10) Then
                If pOldVal <> value Then pCalibrated = False
            ElseIf (regAddr = 2 And getBits(pRegs(2), 0, 0) = 1) Then
                pCalibrated = True
            End If
        End Set
    End Property

    Public ReadOnly Property ALCHI() As Byte
        Get
            pAddr = &H0 : pBit = 5   'High level alc amplitude detect
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ALCHI = getBits(pRegs(pAddr), pBit, pBit)
        End Get
    End Property

    Public ReadOnly Property ALCLO() As Byte
        Get
            pAddr = &H0 : pBit = 4 'Low level alc amplitude detect
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ALCLO = getBits(pRegs(pAddr), pBit, pBit)
        End Get
    End Property

    Public Property ALCCAL() As Byte
        Get
            pAddr = &H3 : pBit = 5 'In calibration, this enables the OUT3-OUT4 differential output connection in calibration for the ALC detectors to work
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ALCCAL = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3 : pBit = 5
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ALCEN() As Byte
        Get
            pAddr = &H3 : pBit = 7 'Enables the power detect and ALC functions
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ALCEN = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3 : pBit = 7
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ALCMON() As Byte
        Get
            pAddr = &H3 : pBit = 6 'Sets alc to measure the strength of the differential signal/connects to output ALCMON
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ALCMON = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3 : pBit = 6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ALCULOK() As Byte
        Get
            pAddr = &H3 : pBit = 4  'Sets alc level detect output to the lock indicator pin (ulok/ALCULOK is set to 1)
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ALCULOK = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3 : pBit = 4
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property AUTOCAL() As Byte
        Get
            pAddr = &H3 : pBit = 3 'Autocalibration disabled
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            AUTOCAL = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3 : pBit = 3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property BD() As Byte
        Get
            pAddr = &H4   'Digital reference lock built-in delay, must write R4[3:0) to alter
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            BD = getBits(pRegs(pAddr), 7, 4)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H4
            If value < 0 Or value > 15 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 4)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property BST() As Byte
        Get
            pAddr = &H3 : pBit = 1   'RC Broadcast Start
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            BST = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3 : pBit = 1
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property CAL() As Byte
        Get
            pAddr = &H2 : pBit = 0 'Placing a 1 in this location puts the memory state machine into calibration mode
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            CAL = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2 : pBit = 0
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property CP() As Byte
        Get
            pAddr = &H7   'Charge pump control/current
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            CP = getBits(pRegs(pAddr), 2, 0)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H7
            If value < 0 Or value > 7 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 2, 0)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property CPDN() As Byte
        Get
            pAddr = &H7 : pBit = 3     'Charge pump down detects a late signal in the phase/frequency detector
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            CPDN = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H7 : pBit = 3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property CPMID() As Byte
        Get
            pAddr = &H7 : pBit = 7    'Charge pump mid current source is enabled - in addition to either up or down current, not instead of it
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            CPMID = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H7 : pBit = 7
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property CPRST() As Byte
        Get
            pAddr = &H7 : pBit = 5     'Charge pump reset active when CPRST is 1
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            CPRST = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H7 : pBit = 5
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property CPUP() As Byte
        Get
            pAddr = &H7 : pBit = 4     'Enables the charge pump up current source
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            CPUP = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H7 : pBit = 4
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property CPWIDE() As Byte
        Get
            pAddr = &H7 : pBit = 6     'Widens transistors using low control voltage by removing most source degeneration
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            CPWIDE = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H7 : pBit = 6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property DLY(ByVal output As Byte) As Byte
        Get
            If output < 0 Or output > 4 Then Exit Property
            ' Output 0..4 maps to registers 10, 12, 14, 16, 18. An out-of-range output makes the
            ' getter return 0 and the setter do nothing.
            pAddr = CType((&HA + 2 * output), Byte)
            'populates vals for complete DLY register
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            DLY = pRegs(pAddr)
        End Get
        Set(ByVal value As Byte)
            If output < 0 Or output > 4 Then Exit Property
            pAddr = CType((&HA + 2 * output), Byte)
            ' The whole byte is stored directly, so no field masking applies.
            pRegs(pAddr) = value
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property FILT() As Byte
        Get
            pAddr = &H3 : pBit = 0
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            FILT = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3 : pBit = 0
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property ILVDS() As Byte
        Get
            pAddr = &H4 : pBit = 3
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ILVDS = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H4 : pBit = 3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property INVSTAT() As Byte
        Get
            pAddr = &H1 : pBit = 7
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            INVSTAT = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H1 : pBit = 7
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property LKCT() As Byte
        Get
            pAddr = &H4  'Digital lock detect timing
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            LKCT = getBits(pRegs(pAddr), 1, 0)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H4
            If value < 0 Or value > 3 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 1, 0)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property LKWIN() As Byte
        Get
            pAddr = &H4 : pBit = 2     'Digital reference lock detect window, a set of seven 2 MHz clk cycles corresp to 3.5 ns
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            LKWIN = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H4 : pBit = 2
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public ReadOnly Property LOCK() As Byte
        Get
            pAddr = &H0 : pBit = 2 'phase locked
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            LOCK = getBits(pRegs(pAddr), pBit, pBit)
        End Get
    End Property
    Public ReadOnly Property LOCKb() As Byte
        Get
            pAddr = &H0 : pBit = 3 'this pin comes before applying invstat - R1[7]
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            LOCKb = getBits(pRegs(pAddr), pBit, pBit)
        End Get
    End Property
    Public Property MUTE(ByVal output As Byte) As Byte
        Get
            If output < 0 Or output > 4 Then Exit Property
            pAddr = &H8 'MUTE register
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ' The bit number equals the output number, so output 3 is R8 bit 3. PD uses bits 7:5
            ' of the same register.
            MUTE = getBits(pRegs(pAddr), output, output)
        End Get
        Set(ByVal value As Byte)
            If output < 0 Or output > 4 Then Exit Property
            pAddr = &H8
            pRegs(pAddr) = putBits(pRegs(pAddr), value, output, output)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property MD(ByVal output As Byte) As Byte
        Get
            If output < 0 Or output > 4 Then Exit Property
            ' Output 0..4 maps to registers 9, 11, 13, 15, 17. MC, OINV and SYNCEN share these
            ' same registers.
            pAddr = CType((&H9 + 2 * output), Byte)
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            MD = getBits(pRegs(pAddr), 3, 0)
        End Get
        Set(ByVal value As Byte)
            If output < 0 Or output > 4 Then Exit Property
            pAddr = CType((&H9 + 2 * output), Byte)
            If value < 0 Or value > 15 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 3, 0)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property MC(ByVal output As Byte) As Byte
        Get
            If output < 0 Or output > 4 Then Exit Property
            pAddr = CType(&H9 + 2 * output, Byte)
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            MC = getBits(pRegs(pAddr), 5, 4)
        End Get
        Set(ByVal value As Byte)
            If output < 0 Or output > 4 Then Exit Property
            pAddr = CType((&H9 + 2 * output), Byte)
            If value < 0 Or value > 3 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 5, 4)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    'populates ND 		(R5[1:0]::R6[7:0])
    Public Property ND() As Short
        Get
            If pAutoRead Then pStat = readRegs(&H5, &H6)
            ' ND is a 10-bit value made of R5[1:0] as the high bits and R6 as the low byte, so its
            ' range is 0..1023.
            ND = CShort((CUInt(getBits(pRegs(5), 1, 0)) << 8) + pRegs(6))
        End Get
        Set(ByVal value As Short)
            If value < 0 Or value > 1023 Then Exit Property  'Limit reg value to complete 10 bits of ND
            pOldVal = CUInt((CUInt(getBits(pRegs(5), 1, 0)) << 8) + pRegs(6))
            ' Example: 600 = &H258 stores 2 in R5[1:0] and &H58 in R6. Both registers then go out
            ' in one burst of 5..6.
            pRegs(5) = putBits(pRegs(5), CByte(value >> 8), 1, 0)
            pRegs(6) = CByte(value And &HFF)
            If pAutoWrite Then pStat = writeRegs(5, 6)
            ' Any change of ND clears pCalibrated, whether or not AutoWrite sent it. The flag is
            ' raised again only through register 2 bit 0 (CAL).
            If pOldVal <> value Then pCalibrated = False
        End Set
    End Property

    Public Property OINV(ByVal output As Byte) As Byte
        Get
            If output < 0 Or output > 4 Then Exit Property 'output inversion is for 0:4
            pAddr = CType(&H9 + 2 * output, Byte)
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            OINV = getBits(pRegs(pAddr), 6, 6)
        End Get
        Set(ByVal value As Byte)
            If output < 0 Or output > 4 Then Exit Property
            pAddr = CType(&H9 + 2 * output, Byte)
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 6, 6)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property PART() As Byte
        Get
            pAddr = &H13
            'PART number(11) retrieved from lower nibble on chip, their low nibble is always $B
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            PART = CByte(getBits(pRegs(pAddr), 3, 0))
        End Get
        Set(ByVal value As Byte)
            pAddr = &H13
            'can't set part number or device revision. Reg values defaulted to $xB
            'set part ID only internally (no chip) to allow calibration for testing
            If DC590.EnComm = False Then pRegs(pAddr) = putBits(pRegs(pAddr), value, 3, 0)
        End Set
    End Property

    Public Property PD() As Byte
        Get
            pAddr = &H8 'Power down the VCO
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            PD = getBits(pRegs(pAddr), 7, 5)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H8
            If value < 0 Or value > 7 Then Exit Property
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 5)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property PDALL() As Byte
        Get
            pAddr = &H2 : pBit = 7 'Power down everything (some checking needed here - is the chip actually powered even though asleep?
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            PDALL = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2 : pBit = 7
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property PDPLL() As Byte
        Get
            pAddr = &H2 : pBit = 6 'turn off the high-speed PLL test buffers on OUT3/OUT3B and OUT4/OUT4B
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            PDPLL = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2 : pBit = 6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property PDVCO() As Byte
        Get
            pAddr = &H2 : pBit = 5 'shut down the vco (and standby the PLL)
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            PDVCO = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2 : pBit = 5
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property PDOUT() As Byte
        Get
            pAddr = &H2 : pBit = 4 'shut down the vco and output buffers
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            PDOUT = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2 : pBit = 4
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property PDREFPK() As Byte
        Get
            pAddr = &H2 : pBit = 3 'Power down the reference peak voltage detector
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            PDREFPK = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2 : pBit = 3
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property POR() As Byte
        Get
            pAddr = &H2 : pBit = 1
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            POR = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2 : pBit = 1
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property RAO() As Byte
        Get
            pAddr = &H3 : pBit = 2 'Disable the memory recall of divider output delay and shutdown bits
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            RAO = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H3 : pBit = 2
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property RD() As Byte
        Get
            pAddr = &H5
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            RD = getBits(pRegs(pAddr), 7, 2)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H5
            If value < 0 Or value > 63 Then Exit Property
            pOldVal = getBits(pRegs(pAddr), 7, 2)
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 2)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
            ' A change of RD clears pCalibrated in the same way as ND.
            If pOldVal <> value Then pCalibrated = False
        End Set
    End Property

    Public ReadOnly Property REFOK() As Byte
        Get
            pAddr = &H0 : pBit = 0 'reference ok
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            REFOK = getBits(pRegs(pAddr), pBit, pBit)
        End Get
    End Property
    Public ReadOnly Property REFOKb() As Byte
        Get
            pAddr = &H0 : pBit = 1 'This bit comes before applying the invstat bit - R1[7]
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            REFOKb = getBits(pRegs(pAddr), pBit, pBit)
        End Get
    End Property

    Public ReadOnly Property REV() As Byte
        Get
            pAddr = &H13
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            REV = getBits(pRegs(pAddr), 7, 4)
        End Get
    End Property
    Public Property SN() As Byte
        Get
            pAddr = &HA : pBit = 7
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            SN = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &HA : pBit = 7
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property SR() As Byte
        Get
            pAddr = &HA : pBit = 6 'Enables the synchronous reset function
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            SR = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &HA : pBit = 6
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property SSYNC() As Byte
        Get
            pAddr = &H2 : pBit = 2
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            SSYNC = getBits(pRegs(pAddr), pBit, pBit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H2 : pBit = 2
            pRegs(pAddr) = putBits(pRegs(pAddr), value, pBit, pBit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Property SYNCEN(ByVal output As Byte) As Byte
        Get
            If output < 0 Or output > 4 Then Exit Property
            pAddr = CType((&H9 + 2 * output), Byte)
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            SYNCEN = getBits(pRegs(pAddr), 7, 7)
        End Get
        Set(ByVal value As Byte)
            If output < 0 Or output > 4 Then Exit Property
            pAddr = CType((&H9 + 2 * output), Byte)
            pRegs(pAddr) = putBits(pRegs(pAddr), value, 7, 7)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public ReadOnly Property UNLOK() As Byte
        Get  'Unlock detect flag (on chip, active after fuse blow and until reset) called unlk in EECompiler
            pAddr = &H0 : pBit = 6
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            UNLOK = getBits(pRegs(pAddr), pBit, pBit)
        End Get
    End Property
#End Region

#End Region

#Region "R2 (STATUS REGISTER)"
    Public Property x(ByVal bit As Byte) As Byte
        Get
            pAddr = &H1
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ' bit is not checked, so callers must pass 0..7.
            x = getBits(pRegs(pAddr), bit, bit)
        End Get
        Set(ByVal value As Byte)
            pAddr = &H1
            pRegs(pAddr) = putBits(pRegs(pAddr), value, bit, bit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property
#End Region

#Region "R0 Masked Status functions"
    Public Property STATbits(ByVal bit As Byte) As Byte
        Get
            pAddr = 0
            If pAutoRead Then pStat = readRegs(pAddr, pAddr)
            ' bit is not checked, so callers must pass 0..7.
            STATbits = getBits(pRegs(pAddr), bit, bit)
        End Get
        Set(ByVal value As Byte)
            pAddr = 0
            pRegs(pAddr) = putBits(pRegs(pAddr), value, bit, bit)
            If pAutoWrite Then pStat = writeRegs(pAddr, pAddr)
        End Set
    End Property

    Public Function STAT() As Byte
        ' AutoRead fetches R0 and R1 in one burst because STAT needs both.
        If pAutoRead Then pStat = readRegs(0, 1)
        Dim invReg As Boolean
        Dim unlocked As Boolean
        ' R0[6:0] is ANDed bitwise with R1[6:0]; any set bit they share makes unlocked True.
        ' Example: R0 = &H05 and R1 = &H04 give 4, so unlocked is True.
        unlocked = (getBits(pRegs(0), 6, 0) And getBits(pRegs(1), 6, 0)) > 0
        invReg = getBits(pRegs(&H1), 7, 7) > 0 'INVSTAT bit
        ' INVSTAT (R1[7]) flips the result. With R0 = &H05 and R1 = &H84, unlocked and invReg are
        ' both True, so STAT returns 0.
        Dim fusesBlown As Boolean : fusesBlown = unlocked Xor invReg
        If fusesBlown Then
            Return CByte(1)
        Else
            Return CByte(0)
        End If
    End Function

#End Region

#Region "Utility functions"
    'works with the results of a part similarity search and saved part ID in EE
    Public Function validPart(ByVal partCode As Byte) As Boolean
        Dim i As Short
        validPart = False
        ' This is a linear search, and it returns False when PARTNUMS is empty.
        For i = 0 To (dC.PARTNUMS.Length - 1)
            If partCode = dC.PARTNUMS(i) Then validPart = True : Exit For
        Next
    End Function

    'returns true if the part ID code saved in EE matches the current part ID
    Public Function PartMatchesEE(ByVal partCode As Byte) As Boolean
        Dim partIndex As Short
        Dim EEpartNum As String = searchEEpartID(addr590, partIndex)
        PartMatchesEE = False
        ' The index found in PARTIDS is applied to PARTNUMS, so both lists must be kept in the
        ' same order.
        If partIndex < (dC.PARTNUMS.Length - 1) Then
            If dC.PARTNUMS(partIndex) = partCode Then PartMatchesEE = True
        End If
    End Function

    Public Function searchEEpartID(ByVal address As Short, ByRef partIndex As Short) As String
        'Reads and searches the EE590 array for the part ID
        'Returns the part string from the dC part number list
        Dim i As Byte
        If EnComm Then
            ' The EE data is refreshed only with AutoRead on. Otherwise the last loaded EE
            ' contents are searched.
            If pAutoRead = True Then pStat = readEE()
            Dim partStr As String = EE590(address)
            'if the part string is found in dC.PARTIDS, copy both it and its index to internal private global string and integer
            'if it is not found, copy the following to these variables: pEEpartID dC.PARTIDS(2) and pPartIndex 2
            pPartIndex = 2
            ' Index 2 is the fallback when the EE string matches no entry, so dC.PARTIDS needs at
            ' least three entries.
            pEEpartID = dC.PARTIDS(pPartIndex)
            'step through dC.PARTIDS checking for a match to partStr
            For i = 0 To (dC.PARTIDS.Length - 1)
                If partStr = dC.PARTIDS(i) Then
                    pPartIndex = i
                    pEEpartID = partStr
                    Exit For
                End If
            Next
            'exit with pEEpartID and pPartIndex output variables set
        Else
            'If you're not linked to a chip, use the chip saved in pPartIndex only
            pEEpartID = dC.PARTIDS(pPartIndex)
        End If
        ' partIndex is always returned, whether it came from a match, the fallback, or the stored
        ' value.
        partIndex = pPartIndex
        searchEEpartID = pEEpartID
    End Function

    'a wrapper method for getting and setting pPartIndex
    Public Property EEpartIndex() As Byte
        Get
            EEpartIndex = pPartIndex
        End Get
        Set(ByVal value As Byte)
            ' Out-of-range values fall back to 0, unlike searchEEpartID, which falls back to 2.
            If value < 0 Or value >= dC.PARTIDS.Length Then
                pPartIndex = 0
            Else
                pPartIndex = value
            End If
        End Set
    End Property

    'This property is tied directly to the COMM property on the DC590
    'The only place it should ever be changed is when the DC590 object is instantiated (set to true) or for testing
    Public Property EnComm() As Boolean
        Get
            EnComm = DC590.EnComm
        End Get
        Set(value As Boolean)
            DC590.EnComm = value
        End Set
    End Property

    'Extract specific bits, their value by masking out the unwanted bits and shifting them to the lowest order position
    Private Function getBits(ByVal srcByte As Byte, ByVal msb As Object, ByVal lsb As Object) As Byte
        ' Shifting a Byte left drops the bits above msb. The right shift by 7-msb+lsb then moves
        ' lsb down to bit 0. Example: getBits(&HB4, 4, 3): &HB4<<3 = &HA0, then >>6 = 2.
        srcByte = CType(srcByte << (7 - CType(msb, Integer)), Byte)
        getBits = CType(srcByte >> (7 - CType(msb, Integer) + CByte(lsb)), Byte)
    End Function
    'Place specific bits, their value, assuming other existing bits to be zero, and the destination is specified as msb and lsb
    Private Function putBits(ByVal destByte As Byte, ByVal srcBits As Byte, ByVal msb As Object, ByVal lsb As Object) As Byte
        'create a blank mask = multiply 2^(msb-lsb+1)-1) by 2^(lsb) to return a byte with ones where the new value goes
        Dim newByte As Byte = 255
        ' This builds a mask with zeros over msb..lsb and ones elsewhere. A Byte shift count is
        ' taken mod 8, so msb-lsb+1 must stay below 8. That is why DLY and regs store whole bytes
        ' straight into pRegs. Example for msb 4, lsb 3: 255<<2 = &HFC, Not gives &H03, <<3 gives
        ' &H18, Not gives &HE7.
        newByte = CType(Not (newByte << (CInt(msb) - CInt(lsb) + 1)), Byte)
        newByte = CType(Not (newByte << lsb), Byte)
        destByte = CType(destByte And newByte, Byte)
        'shift srcBits right to remove garbage leading bits, then shift left to match up to mask
        srcBits = CType(srcBits << (7 - CType(msb, Integer)), Byte)
        ' This pair of shifts drops only the bits above position msb, not the bits above the field
        ' width. So srcBits must already fit in msb-lsb+1 bits; the setters with range checks keep
        ' to that. Example: putBits(&HFF, 2, 4, 3) gives 2<<3 = &H10, Or &HE7 = &HF7.
        srcBits = CType(srcBits >> (7 - CType(msb, Integer)), Byte)
        srcBits = CType(srcBits << lsb, Byte)
        'insert the new value as srcBits using an Or function
        Dim returnByte As Byte = CType(srcBits Or destByte, Byte)
        Return returnByte
    End Function

#End Region
End Class
