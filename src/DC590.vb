Imports System.IO.Ports
''' <summary>
''' The link to the DC590 USB controller, which shows up as a serial port. CALVERIO.vb opens the
''' chosen controller for each exchange, sends it a command line and closes it again.
''' </summary>
''' <remarks>
''' Protocol. Every command line to the controller ends in vbCr, and the controller answers every
''' line with one line ending in vbLf.
'''   i        Identity query. A DC590 answers "DC590," followed by its serial number.
'''   e        Reads the ID EEPROM of the demo board on the controller. The answer is the ID string
'''            stored there, for example "CALVERIO", or an empty line when no demo board answers.
'''   x S R X  Bus frames, as CALVERIO.vb builds them: x starts a frame, Shh sends the byte hh (two
'''            hex digits), R reads one byte, X ends the frame. The first byte of a frame is the
'''            address byte, register * 2 plus 1 for a read. A line may hold several frames. The
'''            answer holds two hex digits for each R, in order, and an N for a frame or a byte the
'''            chip does not acknowledge, so a line of writes alone is answered with an empty line.
''' Example: "xS0BRRX" + vbCr reads registers 5 and 6; the answer is four hex digits, like "042D" + vbLf.
''' </remarks>
Public Class DC590

    Private Const BAUD As Integer = 115200
    ''' <summary>
    ''' find590 sends the identity query to every port at once and waits this long, in
    ''' milliseconds, for all answers together, so ports that don't answer cost one wait in all.
    ''' </summary>
    Private Const FINDMS As Integer = 500
    Private Const IDCMD As String = "i"
    Private Const IDREPLY As String = "DC590,"
    Private Const EECMD As String = "e"

    Private pEnComm As Boolean
    Private pSearched As Boolean = False
    Private pCount As Short = 0
    Private pAddr As Short = 0
    Private pPortName() As String = New String() {}
    Private pSN() As String = New String() {}
    ''' <summary>
    ''' The open port of each controller found, Nothing while it is closed. A handle from open590
    ''' is the controller's index plus 1.
    ''' </summary>
    Private pPorts() As SerialPort = New SerialPort() {}
    ''' <summary>
    ''' The ID strings read from the demo boards' EEPROMs, one for each controller found.
    ''' </summary>
    Public EE590() As String = New String() {}

#Region "Properties"
    Public Property EnComm() As Boolean
        Get
            EnComm = pEnComm
        End Get
        Set(ByVal value As Boolean)
            pEnComm = value
        End Set
    End Property
    'the EE ID string of the controller at address; -1 is the chosen one (addr590)
    Default Public ReadOnly Property Item(ByVal address As Short) As String
        Get
            If address = -1 Then address = pAddr
            Item = ""
            If address >= 0 And address < pCount Then Item = EE590(address)
        End Get
    End Property
    Public Property SN590(Optional ByVal address As Short = -1) As String
        Get
            If address = -1 Then address = pAddr
            SN590 = ""
            If address >= 0 And address < pCount Then SN590 = pSN(address)
        End Get
        Set(ByVal value As String)
            If address = -1 Then address = pAddr
            If address >= 0 And address < pCount Then pSN(address) = value
        End Set
    End Property
    'the controller used by open590, 0 to 3 as in the DC590 menu
    Public Property addr590() As Short
        Get
            addr590 = pAddr
        End Get
        Set(ByVal value As Short)
            If value >= 0 And value <= 3 Then pAddr = value
        End Set
    End Property
    Public ReadOnly Property count590() As Short
        Get
            count590 = pCount
        End Get
    End Property
#End Region

#Region "Search"
    'the serial port classes stand for the DC590 drivers; False when they can't be used here
    Public Function detectDLL() As Boolean
        Try
            SerialPort.GetPortNames()
            detectDLL = True
        Catch ex As Exception
            detectDLL = False
        End Try
    End Function

    'asks every serial port for the controller's identity and keeps the ones that answer as a DC590,
    'with the serial number and the demo board's EE ID string of each
    Public Function find590() As Boolean
        Dim names() As String
        Dim probes As New List(Of SerialPort)
        Dim answers() As String
        Dim i, waiting As Integer
        Dim line As String
        closeAll()
        pSearched = True
        pCount = 0
        Try
            names = SerialPort.GetPortNames()
        Catch ex As Exception
            names = New String() {}
        End Try
        Array.Sort(names)
        For Each name As String In names
            Dim sp As SerialPort = newPort(name, FINDMS)
            Try
                sp.Open()
                sp.DiscardInBuffer()
                sp.Write(IDCMD & vbCr)
                probes.Add(sp)
            Catch ex As Exception
                ' Ports that don't open (no such device, in use, no permission) are skipped.
                sp.Dispose()
            End Try
        Next
        ReDim answers(probes.Count - 1)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        waiting = probes.Count
        Do While waiting > 0 And watch.ElapsedMilliseconds < FINDMS
            Threading.Thread.Sleep(5)
            waiting = 0
            For i = 0 To probes.Count - 1
                If InStr(answers(i), vbLf) = 0 Then
                    Try
                        If probes(i).BytesToRead > 0 Then answers(i) &= probes(i).ReadExisting()
                        If InStr(answers(i), vbLf) = 0 Then waiting += 1
                    Catch ex As Exception
                        answers(i) = vbLf
                    End Try
                End If
            Next
        Loop
        ReDim pPortName(probes.Count - 1)
        ReDim pSN(probes.Count - 1)
        ReDim pPorts(probes.Count - 1)
        ReDim EE590(probes.Count - 1)
        For i = 0 To probes.Count - 1
            line = Split(answers(i) & vbLf, vbLf)(0).Replace(vbCr, "")
            If line.StartsWith(IDREPLY) Then
                pPortName(pCount) = probes(i).PortName
                pSN(pCount) = Mid(line, Len(IDREPLY) + 1)
                EE590(pCount) = ""
                pPorts(pCount) = probes(i)
                pCount += 1
                getBoardEE(pCount)
                close590(pCount)
            Else
                Try
                    probes(i).DiscardOutBuffer()
                    probes(i).Close()
                Catch ex As Exception
                End Try
            End If
        Next
        If pAddr >= pCount Then pAddr = 0
        find590 = (pCount > 0)
    End Function

    'reads the demo board's ID EEPROM through an open controller into its EE590 entry; 0 when read
    Public Function getBoardEE(ByVal port As Integer) As Integer
        Dim recText As String = ""
        Dim numBytes As Integer
        getBoardEE = read590(port, EECMD & vbCr, recText, numBytes)
        If getBoardEE = 0 Then EE590(port - 1) = recText
    End Function
#End Region

#Region "Exchanges"
    'opens the controller chosen by addr590 and returns its handle: 0 with communication off,
    '-1 when no DC590 was found, -2 when the one found does not open any more
    Public Function open590(Optional ByVal showDialog As Boolean = True) As Integer
        If Not pEnComm Then Return 0
        ' The first exchange searches; later ones use what that search (or the DC590 menu) found.
        If Not pSearched Then find590()
        If pAddr >= pCount Then Return -1
        Dim sp As SerialPort = newPort(pPortName(pAddr), 1000)
        Try
            sp.Open()
        Catch ex As Exception
            sp.Dispose()
            If showDialog Then MsgBox("The DC590 on " & pPortName(pAddr) & " could not be opened." & StrDup(2, vbCrLf) & ex.Message)
            ' It is gone: forget the controllers found, so later exchanges fail at once and
            ' quietly until the DC590 menu searches again.
            closeAll()
            pCount = 0
            Return -2
        End Try
        pPorts(pAddr) = sp
        open590 = pAddr + 1
    End Function

    'sends a command line and collects the answer line into recText, numBytes = its length;
    '0 when an answer came within timeoutSec seconds
    Public Function read590(ByVal port As Integer, ByVal sendText As String, ByRef recText As String, _
                            ByRef numBytes As Integer, Optional ByVal timeoutSec As Integer = 1) As Integer
        Dim sp As SerialPort = portOf(port)
        recText = ""
        numBytes = 0
        If sp Is Nothing Then Return 1
        Try
            sp.DiscardInBuffer()
            sp.ReadTimeout = 1000 * timeoutSec
            sp.Write(sendText)
            recText = sp.ReadLine().Replace(vbCr, "")
        Catch ex As Exception
            Return 1
        End Try
        numBytes = Len(recText)
        read590 = 0
    End Function

    'sends a command line of writes; 0 when the controller answered and the chip took every frame
    Public Function write590(ByVal port As Integer, ByVal sendText As String) As Integer
        Dim recText As String = ""
        Dim numBytes As Integer
        write590 = read590(port, sendText, recText, numBytes)
        If write590 = 0 And InStr(recText, "N") > 0 Then write590 = 1
    End Function

    Public Function close590(ByVal port As Integer) As Integer
        Dim sp As SerialPort = portOf(port)
        If sp Is Nothing Then Return 1
        pPorts(port - 1) = Nothing
        Try
            sp.Close()
            close590 = 0
        Catch ex As Exception
            close590 = 1
        End Try
    End Function
#End Region

#Region "Utility functions"
    Private Function newPort(ByVal name As String, ByVal timeoutMs As Integer) As SerialPort
        newPort = New SerialPort(name, BAUD, Parity.None, 8, StopBits.One)
        With newPort
            .Handshake = Handshake.None
            .NewLine = vbLf
            .ReadTimeout = timeoutMs
            .WriteTimeout = timeoutMs
        End With
    End Function

    Private Function portOf(ByVal port As Integer) As SerialPort
        portOf = Nothing
        If port >= 1 And port <= pCount Then portOf = pPorts(port - 1)
    End Function

    Private Sub closeAll()
        For i As Integer = 1 To pCount
            If Not portOf(i) Is Nothing Then close590(i)
        Next
    End Sub
#End Region
End Class
