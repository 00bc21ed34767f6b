' Reads hardware and operating-system properties through WMI into module-level fields, condenses
' them into a short machine identifier, and checks 20-character codes against such identifiers.
' Get_WMI must run before SikiSet, because SikiSet reads the SK_ fields and sets OS_Level. VolSet
' then uses OS_Level to choose its command lines. UserIdCheck and wakuwaku turn an identifier and
' a code into digit arrays and require each code digit to equal a modular sum of identifier
' digits. They differ in the prefix letters they expect and in their moduli.
Imports System.Management
Imports System
Imports System.Environment


Module A_wmi
    ''' <summary>
    ''' These are typed Object but only ever receive strings from ToString. They stay Nothing until
    ''' Get_WMI has filled them.
    ''' </summary>
    Public SK_DiskSize, SK_DiskSerial As Object
    Public SK_Pname, SK_Pid As Object
    Public SK_BoadPrd, SK_BoadVer As Object, SK_OSVER As Object, SK_OSSerial As Object, SK_OSInstDate As Object
    Public SK_Model, SK_Memry As Object, SK_CID1, SK_CID2 As Object
    ''' <summary>
    ''' CK_Ositch1 and CK_Ositch2 receive the system directory and Windows directory paths from the
    ''' operating-system query.
    ''' </summary>
    Public CK_Ositch1 As String, CK_Ositch2 As String, strComputerName, strManufacturer, strSystemType, strTPM As String
    '' Operating System Level 1=XP, 2=Vista, 3=Win7.. 
    Public OS_Level As Integer

    ''' <summary>
    ''' Both arrays are used from index 1, and index 0 is never written. UserIdCheck and wakuwaku
    ''' declare local CL1 arrays that hide this one.
    ''' </summary>
    Public CL1(25), CL2(25) As String

    ''' <summary>
    ''' Each loop overwrites the fields with the last instance returned, except the disk and CPU
    ''' loops, which stop after the first. A property whose value is Nothing makes ToString raise an
    ''' exception that leaves this method.
    ''' </summary>
    Public Sub Get_WMI()
        Dim Ldpi As Int16
        Dim moc As ManagementObjectCollection
        Dim mo As ManagementObject
        Dim searcher_OS As New ManagementObjectSearcher()
        Dim searcher_Disk As New ManagementObjectSearcher()
        Dim searcher_Cpu As New ManagementObjectSearcher()
        Dim searcher_MainBoad As New ManagementObjectSearcher()
        Dim searcher_CID As New ManagementObjectSearcher()
        Dim searcher_computer As New ManagementObjectSearcher()
        searcher_OS.Query.QueryString = "SELECT * FROM Win32_OperatingSystem"
        moc = searcher_OS.Get()
        For Each mo In moc
            strComputerName = mo("csname").ToString()
            SK_OSVER = mo("caption").ToString()
            SK_OSSerial = mo("serialnumber").ToString()
            SK_OSInstDate = mo("installdate").ToString()
            CK_Ositch1 = mo("systemdirectory").ToString()
            CK_Ositch2 = mo("windowsdirectory").ToString()
        Next

        searcher_Disk.Query.QueryString = "Select * from Win32_LogicalDisk"
        moc = searcher_Disk.Get()
        For Each mo In moc
            SK_DiskSize = mo("size").ToString()
            SK_DiskSerial = mo("volumeserialnumber").ToString()    'PNPDeviceID,VolumeSerialNumber,Caption,FileSystem
            ' Ldpi starts at 0, so this disk loop exits after the first instance. Ldpi is not
            ' reset, so the CPU loop below also exits after its first instance.
            Ldpi += 1
            If Ldpi >= 1 Then
                Exit For     ''''<<<<<< 1.5version
            End If
        Next

        searcher_Cpu.Query.QueryString = "Select * from Win32_Processor"
        moc = searcher_Cpu.Get()
        For Each mo In moc
            SK_Pname = mo("name").ToString()        'CurrentClockSpeed,Description,Family,Level
            SK_Pid = mo("ProcessorId").ToString()
            Ldpi += 1
            If Ldpi >= 1 Then
                Exit For     ''''<<<<<< 1.5version
            End If
        Next

        searcher_MainBoad.Query.QueryString = "Select * from Win32_BaseBoard"
        moc = searcher_MainBoad.Get()
        For Each mo In moc
            SK_BoadPrd = mo("Product").ToString()      'Manufacturer,Product
            SK_BoadVer = mo("Version").ToString()
        Next

        searcher_CID.Query.QueryString = "Select * from Win32_ComputerSystemProduct"
        moc = searcher_CID.Get()
        For Each mo In moc
            SK_CID1 = mo("IdentifyingNumber").ToString()
            SK_CID2 = mo("UUID").ToString()
        Next

        searcher_computer.Query.QueryString = "SELECT * FROM Win32_ComputerSystem"
        moc = searcher_computer.Get()
        For Each mo In moc
            strManufacturer = mo("manufacturer").ToString()
            SK_Model = mo("model").ToString()
            ' TotalPhysicalMemory is a byte count, stored here as text.
            SK_Memry = mo("TotalPhysicalMemory").ToString() '' Byte
        Next
    End Sub

    ''' <summary>
    ''' The paths start with a backslash and no drive letter, so they resolve against the root of
    ''' the current drive. If OS_Level is 0, neither name is changed, and the function returns True
    ''' in every case.
    ''' </summary>
    Public Function VolSet() As Boolean
        If OS_Level = 1 Then
            A_main.VolSndNam = "\windows\system32\sndvol32.exe /s"
            A_main.VolCtlNam = "\windows\system32\sndvol32.exe /r"
        End If
        If OS_Level >= 2 Then
            A_main.VolSndNam = "\windows\system32\sndvol.exe"
            A_main.VolCtlNam = "\windows\system32\CONTROL.EXE mmsys.cpl,,1"
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns -1 when n1 differs from the last digit of the sum of n2 to n6, and 0 otherwise, so
    ''' callers treat a nonzero result as failure. For example, 1+2+3+4+5 = 15, so only n1 = 5
    ''' passes.
    ''' </summary>
    Private Function MlCal2009(ByVal n1 As Integer, ByVal n2 As Integer, ByVal n3 As Integer, ByVal n4 As Integer, ByVal n5 As Integer, ByVal n6 As Integer) As Integer
        If n1 <> ((n2 + n3 + n4 + n5 + n6) Mod 10) Then
            Return -1
        End If
        Return 0
    End Function

    Public Function SikiSet() As Boolean
        Dim MID1, MID2, MID3, MID4 As String
        Dim MID5, MID6, MID7, MID8 As String
        Dim MID9, MID10, MID11 As String
        Dim MID12, MID13, MID14 As String
        Dim MID15 As String
        Dim SR3 As Long, I1 As Integer
        MID1 = "DiskSize:" & SK_DiskSize & vbCrLf  ' disk
        MID2 = "DiskSerial:" & SK_DiskSerial & vbCrLf
        MID3 = "Pname:" & SK_Pname & vbCrLf ' CPU
        MID4 = "Pid:" & SK_Pid & vbCrLf
        MID5 = "BoadPrd:" & SK_BoadPrd & vbCrLf  ' board 
        MID6 = "BoadVer:" & SK_BoadVer & vbCrLf

        MID7 = "OSVER:" & SK_OSVER & vbCrLf  'OSVER
        MID8 = "OSInstDate:" & SK_OSInstDate & vbCrLf
        MID9 = "Ositch1:" & CK_Ositch1 & vbCrLf
        MID10 = "Ositch2:" & CK_Ositch2 & vbCrLf
        MID11 = "Model:" & SK_Model & vbCrLf  'computer
        MID12 = "Memry:" & SK_Memry & vbCrLf
        MID13 = "CID1:" & SK_CID1 & vbCrLf
        MID14 = "CID2:" & SK_CID2 & vbCrLf
        MID15 = "Serial:" & SK_OSSerial

        ' The tests run in order, and a later match overwrites an earlier one. CL2(1) serves only
        ' as a flag here: Val of 0 means nothing matched, and level 5 is then assumed.
        If InStr(SK_OSVER, "Windows XP") > 0 Then
            OS_Level = 1
            CL2(1) = "11"
        End If
        If InStr(SK_OSVER, "Windows Vi") > 0 Then
            OS_Level = 2
            CL2(1) = "12"
        End If
        If InStr(SK_OSVER, "Windows 7") > 0 Then
            OS_Level = 3
            CL2(1) = "13"
        End If
        If InStr(SK_OSVER, "Windows 8") > 0 Then
            OS_Level = 4
            CL2(1) = "14"
        End If
        If InStr(SK_OSVER, "Windows 10") > 0 Then
            OS_Level = 5
            CL2(1) = "15"
        End If
        If Val(CL2(1)) = 0 Then
            OS_Level = 5
            CL2(1) = "15"
        End If

        ' The flag is replaced by the day of month as two digits. For example, day 7 gives "007",
        ' which becomes "07".
        CL2(1) = Right("00" & Now.Day, 2)
        ' Takes the last two characters of the disk size text. A size of "500105216000" gives
        ' "00".
        CL2(2) = Right("00" & SK_DiskSize, 2)  ''DiskSize:

        ' Each block below sums the character codes of one field and keeps the last digits of the
        ' decimal sum. Str puts a leading space on positive numbers, and Trim removes it. For
        ' example, "AB" gives 65+66 = 131, which becomes "0000131" and then "31".
        SR3 = 0
        For I1 = 1 To Len(SK_Pname)
            SR3 += Asc(Mid(SK_Pname, I1, 1))
        Next
        CL2(3) = Right("0000" & Trim(Str(SR3)), 2)

        SR3 = 0
        For I1 = 1 To Len(SK_Model)
            SR3 += Asc(Mid(SK_Model, I1, 1))
        Next
        CL2(4) = Right("0000" & Trim(Str(SR3)), 2)

        SR3 = 0
        For I1 = 1 To Len(SK_Memry)
            SR3 += Asc(Mid(SK_Memry, I1, 1))
        Next
        CL2(5) = Right("0000" & Trim(Str(SR3)), 2)

        SR3 = 0
        For I1 = 1 To Len(SK_OSInstDate)
            SR3 += Asc(Mid(SK_OSInstDate, I1, 1))
        Next
        CL2(6) = Right("0000" & Trim(Str(SR3)), 2)

        SR3 = 0
        For I1 = 1 To Len(SK_OSSerial)
            SR3 += Asc(Mid(SK_OSSerial, I1, 1))
        Next
        CL2(7) = Right("0000" & Trim(Str(SR3)), 2)
        ' The result is "00" when the OS serial is empty or its code sum ends in 00. The function
        ' then returns False, and DemID is left unchanged.
        If CL2(7) = "00" Then Return False

        SR3 = 0
        For I1 = 1 To Len(SK_BoadPrd)
            SR3 += Asc(Mid(SK_BoadPrd, I1, 1))
        Next
        CL2(8) = Right("0000" & Trim(Str(SR3)), 2)

        ' Takes the last character of the volume serial. Val turns a hex letter such as "A" into
        ' 0, and an empty serial becomes "0".
        CL1(1) = Trim(Str(Val(Right("0" & SK_DiskSerial, 1))))

        SR3 = 0
        For I1 = 1 To Len(SK_Pid)
            SR3 += Asc(Mid(SK_Pid, I1, 1))
        Next
        ' This field and CL1(3) keep only the last single digit of their sums.
        CL1(2) = Right("0000" & Trim(Str(SR3)), 1)

        SR3 = 0
        For I1 = 1 To Len(SK_CID1)
            SR3 += Asc(Mid(SK_CID1, I1, 1))
        Next
        ' DemID is then assembled from six two-digit pairs, a dash, two more pairs and three
        ' single digits. That makes 20 characters, the length UserIdCheck and wakuwaku require.
        CL1(3) = Right("0000" & Trim(Str(SR3)), 1)

        ''demoID 20byte
        A_uty.DemID = CL2(1) & CL2(2) & CL2(3) & CL2(4) & CL2(5) & CL2(6) & "-" & CL2(7) & CL2(8) & CL1(1) & CL1(2) & CL1(3)
        Return True
    End Function

    ''' <summary>
    ''' Returns False when n1 equals n2 mod 6, so True means a mismatch. For example, n2 = 14 gives
    ''' 2, and n1 = 2 passes.
    ''' </summary>
    Public Function MLCHEK1(ByVal n1 As Integer, ByVal n2 As Integer) As Boolean
        If n1 = (n2 Mod 6) Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' D1 is an identifier laid out like DemID, and D2 is the code. Each position is read as one
    ''' digit, and Val turns non-digits into 0. SL(13) is never read from D1.
    ''' </summary>
    Public Function UserIdCheck(ByVal D1 As String, ByVal D2 As String) As Boolean
        Dim SL(20) As Integer, CL1(20) As Integer
        Dim msgl As Int16
        Dim slm1, slm2 As Integer
        Dim CKD(22) As String
        UserIdCheck = False

        ' The length check comes first so that every Mid below reads an existing position.
        If Len(D1) <> 20 Or Len(D2) <> 20 Then Exit Function

        For msgl = 1 To 12
            SL(msgl) = Val(Mid(D1, msgl, 1))
        Next

        CKD(1) = Mid(D2, 1, 1)
        CKD(2) = Mid(D2, 2, 1)
        For msgl = 3 To 12
            CL1(msgl) = Val(Mid(D2, msgl, 1))
        Next

        CKD(13) = Mid(D2, 13, 1)
        For msgl = 14 To 20
            SL(msgl) = Val(Mid(D1, msgl, 1))
            CL1(msgl) = Val(Mid(D2, msgl, 1))
        Next

        ' One fixed code is accepted without any other check, but only when the system clock falls
        ' in one particular month.
        If (Year(Now) = 2007 And Month(Now) = 4) Then
            If D2 = "20070315BINGOLIGHTEX" Then
                ''New Clear.....
                UserIdCheck = True
                Exit Function
            End If
        End If

        If CKD(1) <> "S" Then Exit Function
        If CKD(2) <> "A" Then Exit Function

        ' Digit 3 of the code is free and is mixed into most checks. For example, with CL1(3) = 2,
        ' SL(3) = 1, SL(4) = 3 and SL(17) = 4, the sum is 10, and 10 mod 7 = 3, so code position 4
        ' must be "3".
        If CL1(4) <> ((CL1(3) + SL(3) + SL(4) + SL(17)) Mod 7) Then Exit Function
        If CL1(5) <> ((CL1(3) + SL(5) + SL(6)) Mod 3) Then Exit Function
        If CL1(6) <> ((CL1(3) + SL(6) + SL(18)) Mod 5) Then Exit Function
        If CL1(7) <> ((CL1(3) + SL(3) + SL(4) + SL(5) + SL(6) + SL(7)) Mod 10) Then Exit Function   ''MLH1 sun
        If CL1(8) <> ((CL1(3) + SL(3) + SL(5)) Mod 5) Then Exit Function
        If CL1(9) <> ((CL1(3) + SL(4) + SL(6)) Mod 8) Then Exit Function
        If CL1(10) <> ((CL1(3) + SL(14) + SL(15)) Mod 5) Then Exit Function
        If CL1(11) <> ((CL1(3) + SL(9) + SL(11)) Mod 7) Then Exit Function
        If CL1(12) <> ((CL1(3) + SL(10) + SL(12)) Mod 4) Then Exit Function

        If CKD(13) <> "-" Then Exit Function

        slm1 = CL1(14)
        slm2 = SL(8) + SL(9) + SL(10)

        If MLCHEK1(slm1, slm2) Then Exit Function

        ' These checks depend on code digits 7 and 8, so they hold only together with the earlier
        ' checks on those positions.
        If CL1(15) <> ((CL1(7) + SL(14)) Mod 8) Then Exit Function
        If CL1(16) <> ((CL1(8) + SL(15)) Mod 5) Then Exit Function
        'Add Security Set 1516
        If CL1(17) <> ((CL1(7) + SL(9) + SL(11) + SL(15) + SL(17)) Mod 10) Then Exit Function
        If CL1(18) <> ((CL1(8) + SL(10) + SL(12) + SL(14) + SL(16) + SL(18)) Mod 10) Then Exit Function

        If CL1(19) <> ((SL(14) + SL(19) + CL1(3)) Mod 9) Then Exit Function
        If CL1(20) <> ((SL(14) + SL(20) + CL1(3)) Mod 9) Then Exit Function

        UserIdCheck = True
    End Function


    ''' <summary>
    ''' Cuts s at the first terminator, which defaults to the null character. For example, "abc" +
    ''' null + "xy" gives "abc". Without a terminator, s is returned unchanged.
    ''' </summary>
    Public Function GetString(ByVal s As String, Optional ByVal eos As String = vbNullChar) As String
        Dim eosPos As Long

        ' 終端文字の位置を調べる
        eosPos = InStr(s, eos)

        If eosPos >= 1 Then
            ' 終端文字があった場合
            ' 終端文字の前の文字列を取得する
            Return Left(s, eosPos - 1)
        Else
            ' 終端文字がなかった場合
            ' 戻り値にそのままsを指定する
            Return s
        End If
    End Function
    ''' <summary>
    ''' Decodes D1 and D2 the same way as UserIdCheck, but expects the prefix "SJ" and uses
    ''' different moduli. It also calls MlCal2009 for code digit 17.
    ''' </summary>
    Function wakuwaku(ByVal D1 As String, ByVal D2 As String) As Boolean
        Dim SL(20) As Integer, CLS(20) As Integer, CL1(20) As Integer
        Dim msgl As Int16
        Dim CKD(22) As String
        wakuwaku = False
        If Len(D1) <> 20 Or Len(D2) <> 20 Then Exit Function
        For msgl = 1 To 12
            SL(msgl) = Val(Mid(D1, msgl, 1))
        Next
        CKD(1) = Mid(D2, 1, 1)
        CKD(2) = Mid(D2, 2, 1)
        For msgl = 3 To 12
            CL1(msgl) = Val(Mid(D2, msgl, 1))
        Next
        CKD(13) = Mid(D2, 13, 1)
        For msgl = 14 To 20
            SL(msgl) = Val(Mid(D1, msgl, 1))
            CL1(msgl) = Val(Mid(D2, msgl, 1))
        Next

        ' Of these constants, the checks read only CLS(1) and CLS(2), both 0, and CLS(11) minus
        ' CLS(15), which is 0. So they do not change any sum.
        CLS(0) = 8
        CLS(6) = 3 : CLS(8) = 2 : CLS(10) = 6
        For msgl = 1 To 5
            CLS(msgl) = 0
        Next
        CLS(11) = 5 : CLS(15) = 5

        ' A fixed code is accepted without other checks only when the clock falls in one of two
        ' particular months.
        If D2 = "2015SL999-SLOTX-XX22" Then
            If Year(Now) = 2015 And (Month(Now) = 8 Or Month(Now) = 7) Then
                wakuwaku = True
                Exit Function
            End If
        End If

        If CKD(1) <> "S" Then Exit Function
        If CKD(2) <> "J" Then Exit Function

        If CL1(4) <> ((SL(1) + SL(2) + SL(3) + SL(16) + CLS(1)) Mod 9) Then Exit Function
        If CL1(5) <> ((SL(4) + SL(5) + SL(6) + SL(17)) Mod 7) Then Exit Function
        If CL1(6) <> ((CLS(2) + CL1(3) + SL(6) + SL(18)) Mod 6) Then Exit Function
        If CL1(7) <> ((CL1(3) + SL(3) + SL(4) + SL(5) + SL(6) + SL(7)) Mod 10) Then Exit Function   ''MLH1 sun 3015
        If CL1(8) <> ((CL1(3) + SL(3) + SL(5)) Mod 3) Then Exit Function   ''3015
        If CL1(9) <> ((CL1(3) + SL(4) + SL(6) + CLS(11) - CLS(15)) Mod 6) Then Exit Function  ''3011
        If CL1(10) <> ((SL(14) + SL(15)) Mod 4) Then Exit Function  ''3015
        If CL1(11) <> ((SL(9) + SL(11)) Mod 8) Then Exit Function
        If CL1(12) <> ((CL1(9) + SL(10) + SL(12)) Mod 3) Then Exit Function

        If CKD(13) <> "-" Then Exit Function
        If CL1(14) <> ((SL(8) + SL(9) + SL(10)) Mod 5) Then Exit Function

        If CL1(15) <> ((CL1(7) + SL(14)) Mod 9) Then Exit Function
        If CL1(16) <> ((CL1(8) + SL(15)) Mod 5) Then Exit Function

        ' A -1 from MlCal2009 counts as True here, so a mismatch exits with False.
        If MlCal2009(CL1(17), CL1(7), SL(9), SL(11), SL(15), SL(17)) Then Exit Function


        CLS(3) = CLS(1) + CLS(9)

        If CL1(19) <> ((SL(14) + SL(19) + CL1(3)) Mod 9) Then Exit Function
        If CL1(20) <> ((SL(14) + SL(20) + CL1(3)) Mod 9) Then Exit Function
        ' The last check sets the result directly instead of exiting, so passing it is the only
        ' way to return True.
        If CL1(18) <> ((CL1(8) + SL(10) + SL(12) + SL(14) + SL(16) + SL(18)) Mod 10) Then
            wakuwaku = False
        Else
            wakuwaku = True
        End If
    End Function
End Module
