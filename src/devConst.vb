''' <summary>
''' Holds register numbers, limits, option lists and VCO parameters, exposed to COM through ComClass
''' with the three identifiers below. Several string lists have numeric twins in the same order, so
''' an index chosen in one is valid in the other. The helper functions read these tables directly to
''' turn frequencies or settings into list indexes or enable flags.
''' </summary>
<ComClass(devConst.ClassId, devConst.InterfaceId, devConst.EventsId)> _
Public Class devConst
    Public Const ClassId As String = "71620b1c-9453-4c88-93ea-15c65ed424cb"
    Public Const InterfaceId As String = "89933a99-f358-4195-baaf-f3bfd1071cf1"
    Public Const EventsId As String = "9700e5fb-2289-40ed-af48-ccbcabfac60a"

    '*** Hidden Register Definitions ***
    ' --- General ---
    Public Const HIDDENREG As Byte = 32
    Public Const LASTREG As Byte = 44
    Public Const ROLLREG As Byte = 19
    Public Const FIRSTOPREG As Byte = 9
    ' --- Output ---
    Public Const MAXOUTPUT As Byte = 4
    Public Const DELMIN As Byte = 0
    Public Const DELMAX As Byte = 255
    ' --- Feedback ---
    Public ReadOnly NDMIN As Short() = {HIDDENREG, CALREG}
    Public ReadOnly NDMAX As Short() = {1023, 511}
    Public Const RMIN As Byte = 1
    Public Const RMAX As Byte = 63
    Public Const ULOKCODE As Byte = 52 '0b00110100
    Public Const CALREG As Byte = 2
    Public Const CALBIT As Byte = 0

    Private Const FPFDWINFACT As Double = 20


    Public Const FBTARGETMHZ As Double = 0.3 '   TARGET MHz

    'VCO Constants...
    Public ReadOnly NBTARGET As Short() = {512, 511, 239, 179, 119, 89, 59, 44, 29, 22, 11, 3, 1}
    Public ReadOnly FVCOMAXMHZ As Double() = {5000, 5400}
    Public ReadOnly FVCOMINMHZ As Double() = {4000, 4320}
    Public ReadOnly KVCOMAX As Double() = {3.7, 3.7}
    Public ReadOnly KVCOMIN As Double() = {2.5, 2.5}
    Public ReadOnly F0LMMHZ As Double() = {4000, 4200}
    Public ReadOnly F1FKHZ As Double() = {80, 80}
    Public ReadOnly FOFFKHZ As Double() = {1000, 1000}
    Public ReadOnly LM As Double() = {-130, -129}
    Public ReadOnly LMFLOOR As Double() = {-165, -165} 'abs min


    '*** Define Fpfd Limits... ***
    Public Const FPFDMAXMHZ As Double = 100
    Public Const FPFDMINMHZ As Double = 0.001


    Public ReadOnly LKWINList As String() = New String() {"5.0ns", "10.7ns"}
    Public ReadOnly LKCTList As String() = New String() {"disable", "32", "256", "2048"}
    Public ReadOnly CPList As String() = New String() {"1.0", "1.4", "2.0", "2.8", "4.0", "5.6", "8.0", "11.2"}

    'Dual mode... where N[REG2]=1 is double... N[REG3] = 0
    Public ReadOnly BDList As String() = New String() {"8", "12", "16", "24", "32", "48", "64", "96", "128", "192", "256", "384", "NA"}

    ''' <summary>
    ''' PDList ends with an "NA" entry that PDListDbl lacks, while MDList and MDListDbl match one to
    ''' one.
    ''' </summary>
    Public ReadOnly PDList As String() = New String() {"2", "2.5", "3", "3.5", "4", "NA"}
    Public ReadOnly PDListDbl As Double() = {2, 2.5, 3, 3.5, 4}
    Public ReadOnly MDList As String() = New String() {"1", "2", "4", "8", "12", "16", "24", "32", "48", "64", "96", "128", "192", "256", "384", "512"}
    Public ReadOnly MDListDbl As Double() = {1, 2, 4, 8, 12, 16, 24, 32, 48, 64, 96, 128, 192, 256, 384, 512}
    Public ReadOnly MCListShrt As String() = New String() {"0: Norm", "1: MT CAL", "2: PD O", "3: PD DO"}
    Public ReadOnly MCListLng As String() = New String() {"0: No Mute on CAL", "1: Mute on CAL", "2: PowerDown Out", "3: PowerDown Div and Out"}
    Public ReadOnly DSGNSYNCLIST As String() = New String() {"No Sync", "Synchronized", "Follower-Driver"}
    Public ReadOnly REG0ABIT7List As String() = New String() {"DLY0[7]", "SN"}
    Public ReadOnly REG0ABIT6List As String() = New String() {"DLY0[6]", "SR"}

    'FILT Constants...
    Public ReadOnly FILTList As Double() = {FPFDWINFACT}

    ''' <summary>
    ''' PARTIDS and PARTNUMS are parallel, and PARTCOUNT equals their length.
    ''' </summary>
    Public ReadOnly PARTIDS As String() = {"CALVERIO", "CALVERIO-1", "(unknown)"}
    Public Const PARTCOUNT As Short = 3
    Public ReadOnly PARTNUMS As Byte() = {1, 1, 255}


    Public Function bestBindex(ByVal FpfdMHz As Double, ByVal ND As Integer, ByVal RAO As Byte) As Byte
        ' normFBF = Fb/Fpfd
        ' normFBF is always > 1
        ' the divider value Bdiv is always greater than or equal to the normFBF.  best Bdiv is closest to normFBF but greater than normFBF
        Dim FBTARGET As Double = FpfdMHz / FBTARGETMHZ

        Dim i As Integer = 0

        ' Stops before the trailing "NA". With RAO = 0 the first divider not below Fpfd/0.3 wins:
        ' Fpfd = 10 MHz gives 33.3, so 32 fails and index 5 (48) is returned.
        For i = 0 To BDList.Length - 2
            Select Case RAO
                Case 0
                    If CInt(BDList(i)) >= FBTARGET Then Return CByte(i)
                Case Else
                    ' Otherwise ND picks the index: ND = 100 first exceeds NBTARGET(5) = 89,
                    ' returning index 4 (32).
                    If ND > NBTARGET(i + 1) Then Return CByte(i)
            End Select
        Next
        ' If nothing matched, the loop leaves i one past its bound, and the last numeric divider,
        ' index 11 (384), is returned.
        If i >= BDList.Length - 1 Then Return CByte(BDList.Length - 2)
        Return CByte(i)
    End Function

    Public Function bestFILTindex(ByVal FrefMHz As Double) As Byte
        ' References at or above 20 MHz, the FPFDWINFACT value held in FILTList, pick index 0.
        If FrefMHz >= FILTList(0) Then Return 0 'high freq filter
        Return 1 'low freq filter
    End Function

    Public Function bestLKWINintIndex(ByVal FpfdMHz As Double) As Byte
        ' tfilti must be greater than or equal to the longest lock integration time
        ' FPFDWINFACT is a desired filter integration factor default: 20
        ' 1000/Fpfd/FPFDWINFACT >= longest LOCK integration time (usec)
        Dim lki As Integer
        ' Fpfd = 5 MHz gives 1000/5/20 = 10.
        Dim tfilti As Double = 1000 / FpfdMHz / FPFDWINFACT

        For lki = LKWINList.Length - 1 To 0 Step -1
            ' Drops the two-character "ns" suffix and parses the rest, so "10.7ns" gives 10.7;
            ' scanning from the longest window returns the largest not above tfilti, so 10 selects
            ' index 0 and 25 selects index 1.
            Dim lkwinf As Double = Val(Left(LKWINList(lki), LKWINList(lki).Length - 2))
            If lkwinf <= tfilti Then Exit For
        Next
        ' When even the shortest window exceeds tfilti the loop ends at -1, which is clamped to
        ' index 0.
        If lki < 0 Then lki = 0
        Return CByte(lki)
    End Function

    Public Function DEL_Enabled(ByVal index As Short, _
                                     ByVal SYNC_EN As Byte, ByVal FLDRV As Byte, ByVal RAO As Byte) As Boolean
        ' True only when sync is enabled, FLDRV is zero, and the item is not index 0 while RAO is
        ' nonzero.
        Return (SYNC_EN > 0 And FLDRV = 0 And Not (index = 0 And RAO > 0))
    End Function

    Public Function FLDRV_Enabled(ByVal index As Short, _
                                     ByVal SyncMD As Byte, ByVal SYNC_EN As Byte, ByVal RAO As Byte) As Boolean
        ' Same index-0/RAO exclusion as DEL_Enabled, but requires SyncMD rather than FLDRV to be
        ' zero.
        Return (SyncMD = 0 And SYNC_EN > 0 And Not (index = 0 And RAO > 0))
    End Function

End Class
