' Drives the ELM adapter on the serial port through MainForm to find diagnostic ECUs on a CAN bus,
' read and decode their stored trouble codes, and clear them. Each public routine first checks
' that MainForm and the port are ready and runs DoScan if no scan has been done. It then works
' over the shared Ecus list, whose HasDTC and LastDTCCount flags link a read to a later clear.
' DoScan marks each ECU that DetectProtocol finds as UDS or KWP. Reads and clears go through
' BuildCommand and TalkToECU, which retry, strip frame headers and hand a flat hex string to
' ParseDTCs. Results go to MainForm.ListBox1 and the status label, while the probe routines at the
' end log to MainForm.RichTextBox1; everything runs on the calling thread, with Thread.Sleep
' pauses and Application.DoEvents calls in between.
Option Compare Text

Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.IO.Ports

Namespace TalneDex
Module DTCManager

    ''' <summary>
    ''' Must be assigned before any public routine runs. CheckReady shows an error box while it is
    ''' Nothing, and every helper reaches the list box, the status label, SendElm and PaniBBSMode
    ''' through it.
    ''' </summary>
    Public MainForm As Form1
    ''' <summary>
    ''' Stays Nothing until CheckReady copies MainForm.SerialPort1 into it. This module only uses it
    ''' to discard pending input; commands go out through MainForm.SendElm.
    ''' </summary>
    Public SP As SerialPort

    ''' <summary>
    ''' Text listing beside the executable. ParseDTCs reads it whole on every call to look up
    ''' decoded codes, and if the file is missing, codes are printed bare.
    ''' </summary>
    Public DtcFile As String = Application.StartupPath & "\EnDtcM.dll"
    ''' <summary>
    ''' Grows by a space plus each reply that TalkToECU accepts on its filter; nothing in this
    ''' module empties it.
    ''' </summary>
    Public MonDTC As String = ""

    ' ==================================================================
    '  ECU SCAN / READ / CLEAR
    ' ==================================================================

    Class EcuDef
        Public Name As String
        ''' <summary>
        ''' Request and reply CAN IDs as three hex digits, e.g. 7E0 and 7E8; TalkToECU passes both
        ''' to MainForm.PaniBBSMode before each exchange.
        ''' </summary>
        Public Tx As String
        Public Rx As String
        ''' <summary>
        ''' Chooses the service set in BuildCommand and the reply filter in ReadDTC_ECU; False means
        ''' KWP.
        ''' </summary>
        Public IsUDS As Boolean
        ''' <summary>
        ''' Copied from NeedsA9(Tx) when the entry is created; BuildCommand puts A9 in front of read
        ''' and clear requests when it is set.
        ''' </summary>
        Public NeedsA9 As Boolean
        ''' <summary>
        ''' Both scans set this True for every entry they add, so the IsPresent checks in ReadDTCs
        ''' and ClearAllDTCs pass for all scanned ECUs.
        ''' </summary>
        Public IsPresent As Boolean
        ''' <summary>
        ''' Written by ParseDTCs and reset by the clear routines. DoScan carries it across rescans
        ''' by Tx, and ClearDTCs only targets entries where it is True.
        ''' </summary>
        Public HasDTC As Boolean
        ''' <summary>
        ''' Number of readable records found by the last parse, including records that ParseDTCs
        ''' then skips for code 0000 or status 00.
        ''' </summary>
        Public LastDTCCount As Integer
    End Class

    ''' <summary>
    ''' Filled only by DoScan and AddDetected; emptied by DoScan and ResetScan.
    ''' </summary>
    Public Ecus As New List(Of EcuDef)
    ''' <summary>
    ''' Set at the end of every DoScan, even when nothing answered, so later reads and clears do not
    ''' rescan on their own; they just report that no ECU was detected.
    ''' </summary>
    Public ScanDone As Boolean = False

    Public KwpPreferred As String() = {"7E2", "7E3", "7B0", "7B1", "7B2", "7B3", "7B4", "7B5", "7B6", "500"}
    Public UdsPreferred As String() = {"7E0", "7E4", "7D4"}

    ''' <summary>
    ''' Always rescans, even after an earlier scan, and keeps earlier DTC flags for IDs found again.
    ''' </summary>
    Public Sub ScanEcusOnly()
        If CheckReady() = False Then Exit Sub
        DoScan()
    End Sub

    ''' <summary>
    ''' Clears every entry's flags before reading. An ECU that gives no reply or only a negative one
    ''' keeps no stale count, because ReadDTC_ECU leaves the flags untouched in those cases.
    ''' </summary>
    Public Sub ReadDTCs()
        If CheckReady() = False Then Exit Sub
        If ScanDone = False Then DoScan()

        If Ecus.Count = 0 Then
            AddLine("No ECU detected")
            Exit Sub
        End If

        ClearList()
        AddLine("=== READING DTCs ===")

        For Each e In Ecus
            e.HasDTC = False
            e.LastDTCCount = 0
        Next

        For Each ecu In Ecus
            If ecu.IsPresent Then ReadDTC_ECU(ecu)
        Next

        ' Counts the ECUs with HasDTC set and adds up their LastDTCCount; ECUs with 3 and 1
        ' readable records give "2 ECU(s) with 4 fault(s)".
        Dim ecusWithDTC As Integer = 0
        Dim totalFaults As Integer = 0
        For Each ecu In Ecus
            If ecu.HasDTC Then
                ecusWithDTC = ecusWithDTC + 1
                totalFaults = totalFaults + ecu.LastDTCCount
            End If
        Next

        ' The engine picture shows engine_on only when at least one readable record was counted.
        If MainForm.PictureBox6 IsNot Nothing Then
            If totalFaults = 0 Then
                MainForm.PictureBox6.Image = My.Resources.engine_off
            Else
                MainForm.PictureBox6.Image = My.Resources.engine_on
            End If
        End If

        AddLine("")
        AddLine("=== SUMMARY ===")
        AddLine(ecusWithDTC & " ECU(s) with " & totalFaults & " fault(s)")
        SetStatus(ecusWithDTC & " ECU(s) with fault(s)")

        ' Scrolls so the last line, the summary, is in view.
        MainForm.ListBox1.TopIndex = MainForm.ListBox1.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Depends on flags from an earlier ReadDTCs, or flags carried through a rescan. Without them
    ''' no target is found, and the routine prints a hint and stops without sending anything.
    ''' </summary>
    Public Sub ClearDTCs()
        If CheckReady() = False Then Exit Sub
        If ScanDone = False Then DoScan()

        If Ecus.Count = 0 Then
            AddLine("No ECU detected")
            Exit Sub
        End If

        ' The target list is collected before any clear is sent, so resetting flags in the loop
        ' below does not change which ECUs are visited.
        Dim target As New List(Of EcuDef)
        For Each ecu In Ecus
            If ecu.HasDTC = True Then target.Add(ecu)
        Next

        If target.Count = 0 Then
            ClearList()
            AddLine("=== CLEAR DTCs ===")
            AddLine("No ECU with stored DTCs")
            AddLine("Run Read DTCs first to store faults")
            SetStatus("Nothing to clear")
            Exit Sub
        End If

        ClearList()
        AddLine("=== CLEARING DTCs ===")
        AddLine("Targets: " & target.Count & " ECU(s)")

        ' Flags are reset after each clear whatever ClearDTC_ECU reported, so even a failed or
        ' denied clear drops that ECU from the next ClearDTCs until it is read again.
        For Each ecu In target
            ClearDTC_ECU(ecu)
            ecu.HasDTC = False
            ecu.LastDTCCount = 0
        Next

        SetStatus("Clear completed")
        MainForm.ListBox1.TopIndex = MainForm.ListBox1.Items.Count - 1

        ' The picture goes back to engine_off after every clear run, without checking the replies.
        If MainForm.PictureBox6 IsNot Nothing Then
            MainForm.PictureBox6.Image = My.Resources.engine_off
        End If

    End Sub

    ''' <summary>
    ''' Ignores HasDTC and sends the clear request to every present ECU, so it works without a prior
    ''' read.
    ''' </summary>
    Public Sub ClearAllDTCs()
        If CheckReady() = False Then Exit Sub
        If ScanDone = False Then DoScan()

        If Ecus.Count = 0 Then
            AddLine("No ECU detected")
            Exit Sub
        End If

        ClearList()
        AddLine("=== CLEARING DTCs (all present) ===")

        For Each ecu In Ecus
            ' In a single-line If, all three colon-separated statements belong to the condition,
            ' so flags are reset only for present ECUs.
            If ecu.IsPresent Then ClearDTC_ECU(ecu) : ecu.HasDTC = False : ecu.LastDTCCount = 0
        Next

        SetStatus("Clear completed")
        MainForm.ListBox1.TopIndex = MainForm.ListBox1.Items.Count - 1

        If MainForm.PictureBox6 IsNot Nothing Then
            MainForm.PictureBox6.Image = My.Resources.engine_off
        End If

    End Sub

    ''' <summary>
    ''' Because Ecus is emptied, the next DoScan has no earlier flags to restore, and every ECU
    ''' starts with HasDTC False.
    ''' </summary>
    Public Sub ResetScan()
        Ecus.Clear()
        ScanDone = False
        AddLine("Scan memory cleared")
    End Sub

    Private Sub DoScan()
        ' Zapamti prethodne DTC informacije pre brisanja
        Dim prevDTCInfo As New Dictionary(Of String, Boolean)
        ' Flags are keyed by Tx, so an ECU found again under the same request ID gets its HasDTC
        ' and LastDTCCount back.
        Dim prevFaultCount As New Dictionary(Of String, Integer)
        For Each e In Ecus
            prevDTCInfo(e.Tx) = e.HasDTC
            prevFaultCount(e.Tx) = e.LastDTCCount
        Next

        ' Ecus is emptied only after the flags have been copied out above.
        Ecus.Clear()
        SetStatus("Scanning ECUs...")
        DoEvents()

        ' Reset ELM
        SendRaw("ATE0", 10)  ' Echo off
        SendRaw("ATL0", 10)  ' Linefeeds off
        SendRaw("ATAL", 10)  ' Allow extended addressing
        SendRaw("ATH1", 10)  ' Headers ON (needed for ISO-TP, KWP200, VAG 0x543)
        SendRaw("ATCAF0", 10)  ' ISO-TP addressing off (raw mode — we use 02PREFIX manually)
        ' Two reads with short pauses discard the replies to the setup commands, so they do not
        ' show up in the first probe's reply.
        Sleep(50)
        ReadPort()
        Sleep(20)
        ReadPort()

        ' Rows hold request ID, reply ID and display name; this order is the order in which ECUs
        ' are probed and listed.
        Dim ecuTable(,) As String = {
            {"7E0", "7E8", "Engine"},
            {"7E1", "7E9", "Engine2"},
            {"7E2", "7EA", "BBS"},
            {"7E3", "7EB", "Cluster"},
            {"7E4", "7EC", "SRS"},
            {"7E5", "7ED", "HVAC"},
            {"7E6", "7EE", "Gateway"},
            {"7B0", "7CE", "MTS"},
            {"7B1", "7CF", "MTS2"},
            {"7B2", "7D2", "MTS3"},
            {"7B3", "7D3", "MTS4"},
            {"7B4", "7D4", "MTS5"},
            {"7B5", "7D5", "MTS6"},
            {"7B6", "7D6", "MTS7"},
            {"7C0", "7C8", "Body"},
            {"7C2", "7CA", "Body2"},
            {"7C4", "7CC", "Body3"},
            {"7D0", "7D8", "Diag"},
            {"7D2", "7DA", "Diag2"},
            {"7D4", "7DC", "Other"},
            {"500", "510", "Siemens500"}
        }

        ' When MainForm.m3c is checked, only the 500 row is probed; otherwise every row except 500
        ' is probed, so the two modes never share a row.
        For i As Integer = 0 To ecuTable.GetUpperBound(0)
            Dim tx As String = ecuTable(i, 0)
            Dim rx As String = ecuTable(i, 1)
            Dim nm As String = ecuTable(i, 2)

            ' --- CALSONIC FILTER: Only 500 ((TEST)) 
            If MainForm.m3c.Checked Then
                If tx <> "500" Then Continue For
            Else
                ' VAG-ONLY FILTER: Preskoči 500
                If tx = "500" Then Continue For
            End If
            ' ---

            ReadPort()  ' Buka safety
            ' A leftover reply from the previous probe is drained before each new address is
            ' tried.
            Sleep(15)

            ' A hit becomes an entry with the table's name, the protocol DetectProtocol chose, and
            ' the A9 flag for its Tx.
            Dim probeRes = DetectProtocol(tx, rx)
            If probeRes.Found Then
                Dim ecu As New EcuDef With {
                    .Tx = tx,
                    .Rx = rx,
                    .Name = nm,
                    .IsUDS = probeRes.IsUDS,
                    .NeedsA9 = NeedsA9(tx),
                    .IsPresent = True
                }
                ' Restauriraj prethodne DTC informacije
                If prevDTCInfo.ContainsKey(tx) Then
                    ecu.HasDTC = prevDTCInfo(tx)
                    ecu.LastDTCCount = prevFaultCount(tx)
                End If
                Ecus.Add(ecu)
                ' Each hit is logged as [UDS] or [KWP] followed by its request ID.
                AddLine("[" & If(ecu.IsUDS, "UDS", "KWP") & "] " & ecu.Tx)
            End If
            DoEvents()
        Next

        ' The extended sweep runs only when the table produced no ECU at all.
        If Ecus.Count = 0 Then
            SetStatus("Extended scan...")
            DoEvents()
            ' Steps through the even IDs 7B0 to 7EE and expects the reply 8 higher, e.g. 7B0
            ' answers on 7B8 and 7E2 on 7EA. Hex gives three uppercase digits in this range, so
            ' PadLeft changes nothing.
            For b As Integer = &H7B0 To &H7EF Step 2
                Dim tx As String = Hex(b).PadLeft(3, "0"c)
                Dim rx As String = Hex(b + 8).PadLeft(3, "0"c)

                ' --- PUNI FILTER: Samo 500 ((TEST))
                If tx <> "500" OrElse MainForm.m3c.Checked Then
                    ' No value in this range is 500, so the condition above holds for every step
                    ' and each address is probed whether or not m3c is checked.
                    Dim probeRes = DetectProtocol(tx, rx)
                    ' Sweep hits are named from their Tx by AddDetected and get no earlier flags
                    ' restored.
                    If probeRes.Found Then AddDetected(tx, rx, probeRes.IsUDS)
                    DoEvents()
                End If
            Next
        End If

        ' Marked done even when Ecus is empty; only ResetScan or ScanEcusOnly starts a new scan
        ' after this.
        ScanDone = True
        SetStatus("Scan completed — " & Ecus.Count & " ECU(s)")

        ' ODMAH isključi BBS timer - to je ključ!
        SendRaw("ATH0", 10)       ' Headers off (restore default for user)
        ' The two reads with pauses drain the reply to ATH0 before PaniBBSMode is called.
        Sleep(100)
        ReadPort()
        Sleep(50)
        ReadPort()

        ' Sad pozovi PaniBBSMode (posle ath0)
        MainForm.PaniBBSMode("", "")           ' Ovo uključuje BBS, a poslednja komanda u PaniBBSMode je ATS0

        DoEvents()
    End Sub

    Private Structure ProtocolResult
        ''' <summary>
        ''' A default-initialised value, with both fields False, means no ECU was found at the
        ''' probed address.
        ''' </summary>
        Public Found As Boolean
        Public IsUDS As Boolean
    End Structure

    ''' <summary>
    ''' Asks for an extended session (10 03) first. If neither 5003 nor 7F10 comes back, the ECU is
    ''' tried with a default session (10 01) as KWP, or reported absent. Once the first request
    ''' draws 5003 or 7F10, every branch sets Found. In that case the DTC-read services decide the
    ''' protocol, and KWP is the fallback when nothing else confirms one.
    ''' </summary>
    Private Function DetectProtocol(tx As String, rx As String) As ProtocolResult
        Dim result As New ProtocolResult

        ' The A9 prefix is added only to the KWP-style requests below; the first 021003 and the
        ' UDS 031902FF are always sent without it.
        Dim useA9 As String = If(NeedsA9(tx), "A9", "")

        ' The pair is handed to PaniBBSMode before any request, with a 100 ms pause before the
        ' first one.
        MainForm.PaniBBSMode(tx, rx)
        Sleep(100)

        ' Spaces are removed and the text is uppercased, so "7E8 06 50 03" can be searched as
        ' "7E8065003".
        Dim cleanResp = Function(s As String) s.Replace(" ", "").ToUpper()

        ' Probaj UDS: 02 10 03
        Dim resp = cleanResp(MainForm.SendElm("021003", 300, 1.0F, False, False, False))
        If Not resp.Contains("5003") AndAlso Not resp.Contains("7F10") Then
            ' Nema 5003 - probaj reset 02 10 01
            resp = cleanResp(MainForm.SendElm(useA9 & "021001", 300, 1.0F, False, False, False))
            ' Any negative reply to service 10 (7F10) still shows that something answers at this
            ' address, so it counts as found, just like 5001.
            If resp.Contains("5001") OrElse resp.Contains("7F10") Then
                result.Found = True : result.IsUDS = False
            Else
                ' ECU ne radi ni 10 01 ni 10 03 - nema ga
            End If
        Else
            ' Ima 5003 (UDS accepted) - probaj KWP ReadDTC 18 00 FF 00
            resp = cleanResp(MainForm.SendElm(useA9 & "041800FF00", 300, 1.0F, False, False, False))
            ' Any 58, the positive reply to service 18, anywhere in the stripped reply makes the
            ' ECU KWP, even though it also accepted 10 03.
            If resp.Contains("58") Then
                result.Found = True : result.IsUDS = False    ' Kyron: 58-only = KWP protocol
            Else
                ' 041800 pao (timeout ili NRC 18) - probaj UDS 031902FF
                resp = cleanResp(MainForm.SendElm("031902FF", 300, 1.0F, False, False, False))
                ' 59 means UDS. So does 7F19 with any code other than 11 (serviceNotSupported),
                ' because the ECU knows service 19 and only refuses it now.
                If resp.Contains("59") Then
                    result.Found = True : result.IsUDS = True
                ElseIf resp.Contains("7F19") AndAlso Not resp.Contains("7F1911") Then
                    ' UDS (kao Enj 0x7E0: Hyundai/Kia sa 10 03 = extended session)
                    result.Found = True : result.IsUDS = True
                Else
                    ' UDS nije potvrdio - verifikuj KWP sa 02 10 81 (keep-alive)
                    resp = cleanResp(MainForm.SendElm(useA9 & "021081", 300, 1.0F, False, False, False))
                    ' 5081 or any 7F10 confirms KWP; otherwise the plain 10 01 is tried next.
                    If resp.Contains("5081") OrElse resp.Contains("7F10") Then
                        result.Found = True : result.IsUDS = False  ' KWP confirmed (GMPP/Siemens)
                    Else
                        ' 02 10 81 pao, probaj 02 10 01 (standard reset KWP)
                        resp = cleanResp(MainForm.SendElm(useA9 & "021001", 300, 1.0F, False, False, False))
                        If resp.Contains("5001") OrElse resp.Contains("7F10") Then
                            result.Found = True : result.IsUDS = False  ' KWP sa standard reset
                        Else
                            ' Ništa nije radilo - svejedno KWP (MTS4 pattern: 7B3)
                            result.Found = True : result.IsUDS = False
                        End If
                    End If
                End If
            End If
        End If

        Return result
    End Function

    ''' <summary>
    ''' Opens an extended session, returns to the default one, and then needs a TesterPresent reply
    ''' that passes IsValidResponse. It returns True only if the DTC read that follows draws 59 or
    ''' 7F19. The session replies are not checked.
    ''' </summary>
    Private Function TestUDS(tx As String, rx As String) As Boolean
        MainForm.PaniBBSMode(tx, rx)
        Sleep(100)

        ' Faza 1: UDS session init (pattern iz uds-err.ini)
        MainForm.SendElm("021003", 300, 1.0F, False, False, False)     ' Extended Diagnostic Session ON
        Sleep(50)
        MainForm.SendElm("021001", 200, 1.0F, False, False, False)     ' Default Session OFF (critical reset)
        Sleep(50)

        ' Faza 2: Probaj TesterPresent prvo
        Dim resp As String = MainForm.SendElm("023E00", 300, 1.0F, False, False, False)
        If Not IsValidResponse(resp) Then Return False

        ' Faza 3: Ako TesterPresent radio, probaj DTC read
        resp = MainForm.SendElm("031902FF", 500, 2.0F, False, False, False)
        Return (resp.Contains("59") OrElse resp.Contains("7F19"))
    End Function

    Private Function TestKWP(tx As String, rx As String) As Boolean
        MainForm.PaniBBSMode(tx, rx)
        Sleep(100)

        Dim useA9 As String = ""
        If NeedsA9(tx) Then useA9 = "A9"

        ' Faza 1: KWP sesijski init (pattern iz kwp-err.ini)
        Dim resp As String = MainForm.SendElm(useA9 & "021081", 300, 1.0F, False, False, False)      ' Extended Diagnostic START
        ' 10 01 is sent only when the 10 81 reply contains neither 50 nor C1; every request in
        ' this function carries the A9 prefix when NeedsA9 is true.
        If Not resp.Contains("50") AndAlso Not resp.Contains("C1") Then
            MainForm.SendElm(useA9 & "021001", 300, 1.0F, False, False, False)     ' Default Session OFF
        End If
        Sleep(50)

        ' Faza 2: Probaj TesterPresent prvo (u sesiji)
        resp = MainForm.SendElm(useA9 & "023E00", 300, 1.0F, False, False, False)
        If Not IsValidResponse(resp) Then Return False

        ' Faza 3: Ako TesterPresent radio, probaj DTC read
        resp = MainForm.SendElm(useA9 & "041800FF00", 500, 2.0F, False, False, False)
        ' Any 58 or any 7F18 counts as a KWP answer, whatever the negative code is.
        Return (resp.Contains("58") OrElse resp.Contains("7F18"))
    End Function

    ''' <summary>
    ''' A single TesterPresent request; the result depends only on IsValidResponse, not on the
    ''' content of the reply.
    ''' </summary>
    Private Function PingUDS(tx As String, rx As String) As Boolean
        MainForm.PaniBBSMode(tx, rx)
        Sleep(50)

        Dim resp As String = MainForm.SendElm("023E00", 300, 1.0F, False, False, False)
        Return IsValidResponse(resp)
    End Function

    ''' <summary>
    ''' Same as PingUDS, except that the A9 prefix is added for 7Bx request IDs.
    ''' </summary>
    Private Function PingKWP(tx As String, rx As String) As Boolean
        MainForm.PaniBBSMode(tx, rx)
        Sleep(50)

        Dim cmd As String = "023E00"
        If NeedsA9(tx) Then cmd = "A9" & cmd

        Dim resp As String = MainForm.SendElm(cmd, 300, 1.0F, False, False, False)
        Return IsValidResponse(resp)
    End Function

    ''' <summary>
    ''' Rejects empty text and the adapter's NO DATA, ERROR, UNABLE and BUS…INIT messages, then
    ''' needs at least 7 characters. "OK" fails on length, while a reply such as "7E8027E00" passes.
    ''' </summary>
    Private Function IsValidResponse(resp As String) As Boolean
        If String.IsNullOrWhiteSpace(resp) Then Return False
        If resp.Contains("NO DATA") Then Return False
        If resp.Contains("ERROR") Then Return False
        If resp.Contains("UNABLE") Then Return False
        If resp.Contains("BUS") AndAlso resp.Contains("INIT") Then Return False
        Return resp.Length > 6
    End Function

    ''' <summary>
    ''' Only three-character IDs starting with 7B need A9, e.g. 7B3 yes and 7E0 no; under Option
    ''' Compare Text a lowercase "7b" matches as well.
    ''' </summary>
    Private Function NeedsA9(txId As String) As Boolean
        If txId.Length <> 3 Then Return False
        If txId.Substring(0, 2) = "7B" Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Used by the extended sweep; the name comes from the request ID because these addresses have
    ''' no table entry.
    ''' </summary>
    Private Sub AddDetected(tx As String, rx As String, isUds As Boolean)
        Dim ecu As New EcuDef With {
            .Tx = tx,
            .Rx = rx,
            .Name = "ECU_" & tx,
            .IsUDS = isUds,
            .NeedsA9 = NeedsA9(tx),
            .IsPresent = True
        }
        Ecus.Add(ecu)
        AddLine("[" & tx & "]")
    End Sub

    Private Sub ReadDTC_ECU(ecu As EcuDef)
        Dim cmd As String = BuildCommand(ecu, True)
        ' 5902 is the positive reply to UDS 19 02, and 58 is the positive reply to KWP 18;
        ' ParseDTCs also uses the filter to find where the data starts.
        Dim filter As String = If(ecu.IsUDS, "5902", "58")
        Dim resp As String = TalkToECU(ecu, cmd, filter)

        If resp = "" Then
            AddLine("No response from " & ecu.Name)
            Exit Sub
        End If
        ' TalkToECU returns a negative reply as text, behind its length byte (and CAN ID), so a
        ' reply holding 7F and the read service is told apart here from a DTC list.
        If resp.Replace(" ", "").ToUpper.Contains(If(ecu.IsUDS, "7F19", "7F18")) Then
            AddLine("Service not supported on " & ecu.Name)
            Exit Sub
        End If

        ' Reached only when the reply is neither empty nor a refusal of the read service; the
        ' ECU's flags are set inside ParseDTCs.
        ParseDTCs(resp, ecu, filter)
    End Sub

    ''' <summary>
    ''' 54 is the positive reply to service 14; only the text in the list box shows the outcome, and
    ''' the caller's flags are reset either way.
    ''' </summary>
    Private Sub ClearDTC_ECU(ecu As EcuDef)
        Dim cmd As String = BuildCommand(ecu, False)
        Dim resp As String = TalkToECU(ecu, cmd, "54")
        If resp = "" Then
            AddLine("Clear failed on " & ecu.Tx)
            Exit Sub
        End If
        ' A denial holds 7F and the clear service behind its length byte (and CAN ID).
        If resp.Replace(" ", "").ToUpper.Contains("7F14") Then
            AddLine("Clear denied on " & ecu.Tx)
            Exit Sub
        End If
        AddLine("DTCs cleared on " & ecu.Tx)
    End Sub

    ''' <summary>
    ''' The leading byte is the single-frame length that the raw mode needs: 03 19 02 FF reads UDS
    ''' codes by status mask FF, 04 14 FF FF FF clears all UDS groups, 04 18 00 FF 00 reads KWP
    ''' codes, and 03 14 FF 00 clears them. For example, KWP read on 7B2 gives A9041800FF00.
    ''' </summary>
    Private Function BuildCommand(ecu As EcuDef, isRead As Boolean) As String
        Dim cmd As String
        If ecu.IsUDS Then
            cmd = If(isRead, "031902FF", "0414FFFFFF")
        Else
            cmd = If(isRead, "041800FF00", "0314FF00")
        End If
        If ecu.NeedsA9 Then cmd = "A9" & cmd
        Return cmd
    End Function

    ''' <summary>
    ''' Points the adapter at the ECU and opens a session, then sends cmd up to three times. It
    ''' returns the first reply, flattened into one hex string, that contains the filter or a 7F, or
    ''' an empty string after three misses. StopBBS is called on every exit.
    ''' </summary>
    Private Function TalkToECU(ecu As EcuDef, cmd As String, expectedFilter As String) As String
        Dim resp As String = ""
        Dim clean As String = ""

        MainForm.PaniBBSMode(ecu.Tx, ecu.Rx)

        ' UDS ECUs get 10 03 and then 10 01, with the replies ignored. KWP ECUs get 10 81, then 10
        ' 01 if the reply has neither 50 nor C1, and then a TesterPresent.
        If ecu.IsUDS Then
            MainForm.SendElm("021003", 500, 1.0F, False, False, False)
            Sleep(50)
            MainForm.SendElm("021001", 200, 1.0F, False, False, False)
        Else
            resp = MainForm.SendElm("021081", 500, 1.0F, False, False, False)
            If resp.Contains("50") OrElse resp.Contains("C1") Then
                ' ok
            Else
                MainForm.SendElm("021001", 500, 1.0F, False, False, False)
            End If
            MainForm.SendElm("023E00", 100, 1.0F, False, False, False)
        End If

        SetStatus(ecu.Tx & "...")
        DoEvents()

        ' Each attempt drains the port around a 200 ms pause before sending; a miss waits another
        ' 1500 ms, so three misses take roughly five seconds plus the send timeouts.
        For attempt As Integer = 1 To 3
            ReadPort()
            Sleep(200)
            ReadPort()

            resp = MainForm.SendElm(cmd, 800, 6.0F, False, False, False)

            ' All line endings become CR, so replies with CRLF, CR or LF split the same way.
            Dim lines = resp.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr).Split(ControlChars.Cr)
            clean = ""
            If UBound(lines) >= 0 Then
                ' The first line is kept as it is, only trimmed; header and frame stripping
                ' applies to the following lines only.
                clean = lines(0).Trim()
                For i As Integer = 1 To UBound(lines)
                    Dim l As String = lines(i).Trim()
                    If Not String.IsNullOrEmpty(l) AndAlso l <> ">" Then
                        If l.Length > 3 Then
                            ' Lines beginning with 7E or 5 are taken to carry a CAN ID as their
                            ' first token, which is dropped. "7E8 21 01 23 24" becomes "21012324";
                            ' a line with nothing after the ID is skipped.
                            If l.StartsWith("7E") OrElse l.StartsWith("5") Then
                                Dim pp() = l.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                                If pp.Length > 1 Then
                                    l = String.Join("", pp.Skip(1)).Replace(" ", "")
                                Else
                                    Continue For
                                End If
                            End If
                        End If
                        If l.Length > 2 Then
                            Dim b As Integer
                            If Integer.TryParse(l.Substring(0, 2), Globalization.NumberStyles.HexNumber, Nothing, b) Then
                                ' A first byte 2x marks a consecutive frame, so its index byte is
                                ' cut: "21012324" adds "012324". A first frame such as "100B5802…"
                                ' is kept whole.
                                If (b And &HF0) = &H20 Then
                                    clean &= l.Substring(2)
                                Else
                                    clean &= l
                                End If
                            Else
                                clean &= l
                            End If
                        Else
                            clean &= l
                        End If
                    End If
                Next
            End If

            ' InStr with text compare makes the filter match case-insensitively; a match is also
            ' added to MonDTC before it is returned.
            If InStr(clean, expectedFilter, CompareMethod.Text) > 0 Then
                MonDTC &= " " & clean
                MainForm.StopBBS()  ' Isključi BBS pre nego što vrati resp
                Return clean
            End If
            ' Any 7F ends the retries at once; the caller then looks for the exact service code
            ' (7F19, 7F18, 7F14).
            If InStr(clean.ToUpper, "7F", CompareMethod.Text) > 0 Then
                MainForm.StopBBS()  ' BBS na prekid
                Return clean   ' <-- odmah vraćamo greške
            End If

            Sleep(1500)
        Next

        MainForm.StopBBS()  ' Isključi BBS pre nego što vrati prazan string
        ' The empty string is what ReadDTC_ECU and ClearDTC_ECU treat as "no response".
        Return ""
    End Function

    ''' <summary>
    ''' A KWP record is 6 hex digits: a 4-digit code, then a 2-digit status. The count byte follows
    ''' "58" and the records start right after it, so in "5802012324..." the count is 2 and the
    ''' first code is 0123 with status 24. A UDS record is 8 digits: a 3-byte code, of which the
    ''' first 4 digits are decoded, then the status. The count comes from the length instead, and
    ''' records start after the availability mask byte that follows "5902", so with the match at
    ''' position 1 they start at 7, and 32 remaining digits give 4 records.
    ''' </summary>
    Private Sub ParseDTCs(resp As String, ecu As EcuDef, filter As String)
        ' Positions are 1-based for InStr and Mid; if the filter is missing, the routine returns
        ' without touching the ECU's flags or printing a header.
        Dim pos As Integer = InStr(resp, filter, CompareMethod.Text)
        If pos = 0 Then Exit Sub

        Dim listing As String = ""
        ' The listing is read on every call, once per ECU read.
        If File.Exists(DtcFile) Then listing = File.ReadAllText(DtcFile)

        Dim numDtcs As Integer = 0
        Dim dataStart As Integer = 0
        Dim recLen As Integer = If(ecu.IsUDS, 8, 6)
        If ecu.IsUDS Then
            dataStart = pos + Len(filter) + 2
            numDtcs = Len(Mid(resp, dataStart)) \ recLen
        Else
            ' Val of a pair that is not hex gives 0, which leads to the "No faults" branch below.
            numDtcs = CInt(Val("&H" & Mid(resp, pos + 2, 2)))
            dataStart = pos + 4
        End If

        Dim dataLen As Integer = Len(Mid(resp, dataStart))
        ' The count is capped by the digits actually present. A KWP reply that reports 5 codes but
        ' has 14 digits after the count byte gives 14 \ 6 = 2 readable records.
        Dim actualDtcs As Integer = Math.Min(numDtcs, dataLen \ recLen)

        AddLine("──  (" & ecu.Tx & ") ──")

        If actualDtcs = 0 Then
            AddLine("No faults")
            ecu.HasDTC = False
            ecu.LastDTCCount = 0
            Exit Sub
        End If

        ' The flags are set before any record is checked, so records skipped below still count
        ' toward LastDTCCount and the summary.
        ecu.HasDTC = True
        ecu.LastDTCCount = actualDtcs

        AddLine("Reported: " & numDtcs & " | Readable: " & actualDtcs & " fault(s)")

        For i As Integer = 0 To actualDtcs - 1
            ' Record i starts at dataStart + recLen·i, and its status is in the last two digits of
            ' the record. For the UDS record "01230024", the code is 0123 and the status is 24.
            Dim code As String = Mid(resp, dataStart + (recLen * i), 4)
            If code = "0000" Then Continue For

            Dim decoded As String = DecodeDtcCode(code)
            Dim status As String = Mid(resp, dataStart + (recLen * i) + recLen - 2, 2)
            ' Skipped records print nothing: code 0000, status 00, or an undecodable code.
            If status = "00" OrElse decoded = "??" OrElse String.IsNullOrEmpty(decoded) Then Continue For

            ' Finds the first case-insensitive occurrence of the decoded code anywhere in the
            ' listing, so the printed text starts at that match and not necessarily at the start
            ' of its line.
            Dim p As Integer = InStr(1, listing, decoded, CompareMethod.Text)
            If p <> 0 Then
                Dim e As Integer = InStr(p, listing, vbCrLf, CompareMethod.Text)
                ' When no CRLF follows the match, e is 0, and only the bare code is printed.
                If e > p Then
                    AddLine(Mid(listing, p, e - p))
                Else
                    AddLine(decoded)
                End If
            Else
                AddLine(decoded)
            End If
            AddLine("  Status: " & status & " → " & DecodeDtcStatus(status))
        Next
    End Sub

    ''' <summary>
    ''' The first hex digit's top two bits choose P, C, B or U, and its low two bits give the digit
    ''' that follows; the other three hex digits are kept as they are. "0123" gives P0123, "4123"
    ''' gives C0123 and "C155" gives U0155.
    ''' </summary>
    Private Function DecodeDtcCode(hexStr As String) As String
        If Len(hexStr) < 4 Then Return "??"
        Dim p As String = Mid(hexStr, 1, 1)
        Dim a As String = Mid(hexStr, 2, 3)
        Select Case p
            Case "0" : Return "P0" & a
            Case "1" : Return "P1" & a
            Case "2" : Return "P2" & a
            Case "3" : Return "P3" & a
            Case "4" : Return "C0" & a
            Case "5" : Return "C1" & a
            Case "6" : Return "C2" & a
            Case "7" : Return "C3" & a
            Case "8" : Return "B0" & a
            Case "9" : Return "B1" & a
            Case "A", "a" : Return "B2" & a
            Case "B", "b" : Return "B3" & a
            Case "C", "c" : Return "U0" & a
            Case "D", "d" : Return "U1" & a
            Case "E", "e" : Return "U2" & a
            Case "F", "f" : Return "U3" & a
            Case Else : Return "??"
        End Select
    End Function

    ''' <summary>
    ''' Each set bit of the status byte adds its name, from bit 0 (testFailed) to bit 7
    ''' (warningIndicator). "24" gives "pending failedSinceClear". A zero, or text that is not hex,
    ''' which TryParse turns into 0, gives "OK".
    ''' </summary>
    Private Function DecodeDtcStatus(st As String) As String
        Dim v As Integer = 0
        Integer.TryParse(st, Globalization.NumberStyles.HexNumber, Nothing, v)
        Dim r As New StringBuilder
        If (v And &H1) Then r.Append("testFailed ")
        If (v And &H2) Then r.Append("failedThisCycle ")
        If (v And &H4) Then r.Append("pending ")
        If (v And &H8) Then r.Append("confirmed ")
        If (v And &H10) Then r.Append("notCompletedSinceClear ")
        If (v And &H20) Then r.Append("failedSinceClear ")
        If (v And &H40) Then r.Append("notCompletedThisCycle ")
        If (v And &H80) Then r.Append("warningIndicator ")
        If r.Length = 0 Then Return "OK"
        Return r.ToString.Trim
    End Function

    ' ==================================================================
    '  HELPERS
    ' ==================================================================

    Private Function CheckReady() As Boolean
        ' The module cannot report through the list box without MainForm, so this case uses a
        ' message box.
        If MainForm Is Nothing Then
            MsgBox("DTCManager.MainForm not set!", MsgBoxStyle.Critical)
            Return False
        End If
        ' The port is taken from the form the first time it is needed; a closed port stops the
        ' caller before anything is sent.
        If SP Is Nothing Then SP = MainForm.SerialPort1
        If SP Is Nothing OrElse SP.IsOpen = False Then
            AddLine("Serial port not open")
            Return False
        End If
        Return True
    End Function

    Private Sub AddLine(text As String)
        MainForm.ListBox1.Items.Add(text)
    End Sub

    Private Sub ClearList()
        MainForm.ListBox1.Items.Clear()
    End Sub

    Private Sub SetStatus(text As String)
        MainForm.Tslabel1.Text = text
    End Sub

    Private Sub DoEvents()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Blocks the UI thread; the callers add DoEvents between probes so the form keeps repainting
    ''' during long scans.
    ''' </summary>
    Private Sub Sleep(ms As Integer)
        Thread.Sleep(ms)
    End Sub

    Private Sub ReadPort()
        ' Drops anything already buffered, so a late reply is not read as the answer to the next
        ' request.
        If SP IsNot Nothing Then SP.ReadExisting()
    End Sub

    Private Sub SendRaw(cmd As String, timeout As Integer)
        ' Sends through SendElm with the default factor and drops the reply; the caller drains the
        ' port afterwards.
        MainForm.SendElm(cmd, timeout, 1.0F, False, False, False)
    End Sub

    ' ==================================================================
    '  CLUSTER 7E3 DEEP PROBE - protocol detection debug
    ' ==================================================================

    Class ProbeResult
        ''' <summary>
        ''' ProbeEcu fills Found, Protocol and UsesA9, and adds a note to Notes when the ECU blocks
        ''' most services.
        ''' </summary>
        Public Found As Boolean = False
        Public Protocol As String = "Unknown"
        Public UsesA9 As Boolean = False
        Public SessionCmd As String = ""
        Public SessionResp As String = ""
        Public DtcCmd As String = ""
        Public DtcResp As String = ""
        Public TesterPresentCmd As String = ""
        Public TesterPresentResp As String = ""
        Public Notes As New List(Of String)
    End Class

    Public Function ProbeCluster7E3() As ProbeResult
        ' Runs the full probe on the fixed pair 7E3 → 7EB.
        Return ProbeEcu("7E3", "7EB")
    End Function

    ' ==============================================================
    '  EXTENSIVE ECU PROBE - addressing mode + headers + sessions
    ' ==============================================================

    Class HeaderProbeResult
        ''' <summary>
        ''' Filled by ProbeHeaders with the first prefix that drew a reply to service 10.
        ''' </summary>
        Public Property Found As Boolean = False
        Public Property Header As String = ""
        Public Property AddressingMode As String = ""
    End Class

    Private Sub LogProbe(text As String)
        ' Logging is skipped when the form has no rich text box.
        If MainForm.RichTextBox1 IsNot Nothing Then
            MainForm.RichTextBox1.AppendText(text & vbCrLf)
            MainForm.RichTextBox1.ScrollToCaret()
        End If
    End Sub

    Private Sub FlushPort()
        ' Two reads 50 ms apart also catch bytes that were still arriving at the first read.
        If SP IsNot Nothing AndAlso SP.IsOpen Then
            SP.ReadExisting()
            Sleep(50)
            SP.ReadExisting()
        End If
    End Sub

    ''' <summary>
    ''' Returns the first line that holds the positive reply or 7F plus the service, with spaces
    ''' removed and uppercased. It returns "" when no line matches or the input is blank, and
    ''' Convert.ToInt32 throws if expectedSid is not hex.
    ''' </summary>
    Private Function ExtractResponse(raw As String, expectedSid As String) As String
        If String.IsNullOrWhiteSpace(raw) Then Return ""
        Dim lines As String() = raw.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr).Split(ControlChars.Cr)

        ' Pre-compute positive SID to search for
        Dim baseSid As Integer = Convert.ToInt32(expectedSid, 16)
        ' The positive reply ID is the service plus 40 hex: "19" gives "59" and "1A" gives "5A".
        Dim posSidStr As String = (baseSid + &H40).ToString("X2").ToUpper()

        For Each line In lines
            Dim ln As String = line.Trim().Replace(" ", "").ToUpper()
            If ln.Length < 6 Then Continue For
            If ln = ">" OrElse ln = "STOPPED" OrElse ln = "OK" Then Continue For
            ' Short lines starting with 0 are taken as the echoed request, e.g. "031902FF", and
            ' skipped.
            If ln.StartsWith("0") AndAlso ln.Length < 10 Then Continue For   ' ELM echo of command

            If ln.Contains(posSidStr) Then Return ln
            If ln.Contains("7F" & expectedSid.ToUpper()) Then Return ln
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Points the adapter at the pair and sends five service requests. It records whether each
    ''' reply was positive, was refused with a code other than 11, or was refused with 22
    ''' (conditionsNotCorrect), logs all findings, and picks UDS, KWP or Unknown from them.
    ''' </summary>
    Public Function ProbeEcu(tx As String, rx As String) As ProbeResult
        Dim r As New ProbeResult

        ' ====== HEADER SETUP ======
        MainForm.PaniBBSMode(tx, rx)
        Sleep(300)
        If SP IsNot Nothing AndAlso SP.IsOpen Then SP.ReadExisting()  ' flush bez debug ispisa
        Sleep(50)

        ' Closures referenciraju global LogProbe()
        Dim c As Action(Of String) = Sub(s) LogProbe(s)
        ' Splits the reply on all whitespace and scans the tokens from the last one back. A token
        ' starting with 02, 03 or 04 is returned only if it contains 7F; otherwise the first token
        ' of four or more characters is returned. For "031902FF 7EB037F1911" the result is
        ' "7EB037F1911".
        Dim norm As Func(Of String, String) = Function(s) As String
                                                  Dim lines As String() = s.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ").Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                                                  For i As Integer = lines.Length - 1 To 0 Step -1
                                                      Dim line As String = lines(i).Replace(" ", "").ToUpper()
                                                      If line.StartsWith("02") OrElse line.StartsWith("03") OrElse line.StartsWith("04") Then
                                                          If line.Contains("7F") Then Return line
                                                          Continue For
                                                      End If
                                                      If line.Length >= 4 Then Return line
                                                  Next
                                                  Return If(lines.Length > 0, lines.Last().ToUpper(), "")
                                              End Function

        ' ====== Probe what the ECU actually supports ======
        c("=== DEEP PROBE " & tx & " → " & rx & " ===")

        ' The port is checked only after PaniBBSMode has already been called above.
        If SP Is Nothing OrElse SP.IsOpen = False Then
            c("[ERROR] Serial port not open")
            r.Found = False
            Return r
        End If

        c("[PROBE] Testing services in current session...")

        ' ====== PROBE: UDS DTC read (19 02 FF) ======
        c("[TEST] UDS ReadDTC 19 02 FF : 031902FF")
        If SP IsNot Nothing AndAlso SP.IsOpen Then SP.ReadExisting()
        Sleep(50)
        Dim udsDtc As String = MainForm.SendElm("031902FF", 1000, 2.0F, False, False, False)
        Dim udsDtcNorm As String = norm(udsDtc)
        c("  Resp: " & udsDtcNorm)
        Dim udsDtcPositive As Boolean = udsDtcNorm.Contains("59")
        ' 7F19 with code 11 (serviceNotSupported) counts as absent; any other negative code shows
        ' that the service exists.
        Dim udsDtcExists As Boolean = udsDtcNorm.Contains("7F19") AndAlso Not udsDtcNorm.Contains("7F1911")
        Dim udsDtcNrc22 As Boolean = udsDtcNorm.Contains("7F1922")
        Dim udsDtcNrc11 As Boolean = udsDtcNorm.Contains("7F1911")

        ' ====== PROBE: KWP DTC read (18 00 FF 00) ======
        c("[TEST] KWP ReadDTC 18 00 FF 00 : 041800FF00")
        If SP IsNot Nothing AndAlso SP.IsOpen Then SP.ReadExisting()
        Sleep(50)
        Dim kwpDtc As String = MainForm.SendElm("041800FF00", 1000, 2.0F, False, False, False)
        Dim kwpDtcNorm As String = norm(kwpDtc)
        c("  Resp: " & kwpDtcNorm)
        Dim kwpDtcPositive As Boolean = kwpDtcNorm.Contains("58")
        Dim kwpDtcExists As Boolean = kwpDtcNorm.Contains("7F18") AndAlso Not kwpDtcNorm.Contains("7F1811")
        Dim kwpDtcNrc22 As Boolean = kwpDtcNorm.Contains("7F1822")
        Dim kwpDtcNrc11 As Boolean = kwpDtcNorm.Contains("7F1811")

        ' ====== PROBE: UDS ReadDataByIdentifier (22 F1 90 - VIN) ======
        c("[TEST] UDS ReadDataByIdentifier VIN 22 F1 90 : 0422F190")
        If SP IsNot Nothing AndAlso SP.IsOpen Then SP.ReadExisting()
        Sleep(50)
        Dim udsRdbi As String = MainForm.SendElm("0422F190", 1000, 3.0F, False, False, False)
        Dim udsRdbiNorm As String = norm(udsRdbi)
        c("  Resp: " & udsRdbiNorm)
        Dim udsRdbiPositive As Boolean = udsRdbiNorm.Contains("62F190")
        Dim udsRdbiNrc22 As Boolean = udsRdbiNorm.Contains("7F2222")

        ' ====== PROBE: KWP ReadECUIdentification (1A 90 - ECU name) ======
        c("[TEST] KWP ReadECUIdentification 1A 90 : 021A90")
        If SP IsNot Nothing AndAlso SP.IsOpen Then SP.ReadExisting()
        Sleep(50)
        Dim kwpRdbi As String = MainForm.SendElm("021A90", 1000, 3.0F, False, False, False)
        Dim kwpRdbiNorm As String = norm(kwpRdbi)
        c("  Resp: " & kwpRdbiNorm)
        Dim kwpRdbiPositive As Boolean = kwpRdbiNorm.Contains("5A90")
        Dim kwpRdbiNrc22 As Boolean = kwpRdbiNorm.Contains("7F1A22")

        ' ====== PROBE: UDS TesterPresent (3E 00) ======
        c(vbCrLf & "[TEST] UDS TesterPresent 3E : 023E00")
        If SP IsNot Nothing AndAlso SP.IsOpen Then SP.ReadExisting()
        Sleep(50)
        Dim udsTp As String = MainForm.SendElm("023E00", 800, 1.0F, False, False, False)
        Dim udsTpNorm As String = norm(udsTp)
        c("  Resp: " & udsTpNorm)
        ' 7E is the positive reply to TesterPresent (3E).
        Dim udsTpWorks As Boolean = udsTpNorm.Contains("7E00")

        ' ====== ANALYSIS ======
        c(vbCrLf & "=== ANALYSIS ===")
        c("  UDS DTC (19) positive     : " & udsDtcPositive)
        c("  UDS DTC (19) exists       : " & udsDtcExists)
        c("  UDS DTC (19) NRC 0x22     : " & udsDtcNrc22)
        c("  KWP DTC (18) positive     : " & kwpDtcPositive)
        c("  KWP DTC (18) exists       : " & kwpDtcExists)
        c("  KWP DTC (18) NRC 0x22     : " & kwpDtcNrc22)
        c("  UDS RDBI (22) positive    : " & udsRdbiPositive)
        c("  UDS RDBI (22) NRC 0x22    : " & udsRdbiNrc22)
        c("  KWP RDBI (1A) positive    : " & kwpRdbiPositive)
        c("  KWP RDBI (1A) NRC 0x22    : " & kwpRdbiNrc22)
        c("  UDS TesterPresent works   : " & udsTpWorks)

        ' Found is True from here on whenever the port is open, even if every probe went
        ' unanswered.
        r.Found = True
        r.UsesA9 = False

        ' ====== DECISION LOGIC (NRC Classification) ======
        ' Count "conditions not correct" responses
        Dim conditionsCount As Integer = 0
        ' Three or more NRC 22 refusals out of these four checks end the probe as Unknown before
        ' any protocol choice is made.
        If udsDtcNrc22 Then conditionsCount += 1
        If kwpDtcNrc22 Then conditionsCount += 1
        If udsRdbiNrc22 Then conditionsCount += 1
        If kwpRdbiNrc22 Then conditionsCount += 1

        ' If ECU blocks most services with NRC 0x22, it needs unlock first
        If conditionsCount >= 3 Then
            c(vbCrLf & "[WARNING] ECU blocks most services with NRC 0x22 (Conditions Not Correct)")
            c("  → ECU may require SecurityAccess or specific session mode")
            c("  → Need to unlock ECU first before further testing")
            r.Protocol = "Unknown"
            r.Notes.Add("Blocked: NRC 0x22 on most services")
            Return r
        End If

        ' ====== DECISION LOGIC (clear cases) ======
        ' Hybrid ECUs (19 AND 18 both positive) need 1A check for KWP
        If udsDtcPositive AndAlso Not kwpDtcPositive Then
            ' Decision order: one DTC read positive alone decides. If both are positive, the
            ' identification reads break the tie, then TesterPresent, and KWP is the default.
            ' After that, a DTC service that exists but refused decides, then a lone positive
            ' identification read.
            r.Protocol = "UDS"
            c(vbCrLf & "[RESULT] Protocol = UDS (DTC 19 positive, 18 negative)")
        ElseIf kwpDtcPositive AndAlso Not udsDtcPositive Then
            r.Protocol = "KWP"
            c(vbCrLf & "[RESULT] Protocol = KWP (DTC 18 positive, 19 negative)")
        ElseIf udsDtcPositive AndAlso kwpDtcPositive Then
            ' Both positive = HYBRID - use 1A and 3E to decide
            If udsRdbiPositive AndAlso Not kwpRdbiPositive Then
                ' In the hybrid case, a VIN read that works while 1A fails means UDS; the reverse
                ' means KWP.
                r.Protocol = "UDS"
                c(vbCrLf & "[RESULT] Protocol = UDS (hybrid, RDBI 22 works)")
            ElseIf kwpRdbiPositive AndAlso Not udsRdbiPositive Then
                r.Protocol = "KWP"
                c(vbCrLf & "[RESULT] Protocol = KWP (hybrid, RDBI 1A works)")
            ElseIf udsTpWorks Then
                r.Protocol = "UDS"
                c(vbCrLf & "[RESULT] Protocol = UDS (hybrid, TesterPresent 3E works)")
            Else
                ' Both 1A and 3E fail = ECU likely not responding to TP = KWP
                r.Protocol = "KWP"
                c(vbCrLf & "[RESULT] Protocol = KWP (hybrid, TesterPresent 3D assumed)")
            End If
        ElseIf udsDtcExists AndAlso Not kwpDtcExists Then
            ' 19 negative but exists = UDS ECU
            r.Protocol = "UDS"
            c(vbCrLf & "[RESULT] Protocol = UDS (DTC 19 exists, 18 unknown)")
        ElseIf kwpDtcExists AndAlso Not udsDtcExists Then
            ' 18 negative but exists = KWP ECU
            r.Protocol = "KWP"
            c(vbCrLf & "[RESULT] Protocol = KWP (DTC 18 exists, 19 unknown)")
        ElseIf udsRdbiPositive Then
            ' 22 works but 19/18 unclear = UDS
            r.Protocol = "UDS"
            c(vbCrLf & "[RESULT] Protocol = UDS (RDBI 22 works)")
        ElseIf kwpRdbiPositive Then
            ' 1A works but 19/18 unclear = KWP
            r.Protocol = "KWP"
            c(vbCrLf & "[RESULT] Protocol = KWP (RDBI 1A works)")
        Else
            ' Nothing definitive — ECU may be locked or at wrong security level
            r.Protocol = "Unknown"
            c(vbCrLf & "[RESULT] Protocol = Unknown - ECU may require unlock")
        End If

        ' Only Found, Protocol, UsesA9 and Notes are set on the result; the command and reply
        ' fields keep their defaults.
        Return r
    End Function

    ' ====== ADDRESSING MODE PROBE - test if ECU responds to standard CAN addressing ======
    ' Note: ELM config (headers/filters) is already set up by caller's PaniBBSMode()
    Private Function ProbeAddressingMode(tx As String, rx As String, rtf As Action(Of String), norm As Func(Of String, String)) As String
        ' Sends one 10 01 with the adapter as the caller left it. Any normalized reply with a 7F
        ' or a 5 counts as "Normal"; a bare prompt, an empty reply or anything else gives
        ' "Unknown".
        rtf("=== CAN ADDRESSING MODE PROBE ===")
        rtf("Using existing ELM config: ATSH" & tx & " / ATCRA" & rx)

        ' Flush any pending data
        If SP IsNot Nothing AndAlso SP.IsOpen Then SP.ReadExisting()
        Sleep(100)

        ' ====== Just test basic communication with current config ======
        rtf("[TEST] Basic PING (021001)")
        Dim resp As String = MainForm.SendElm("021001", 800, 1.0F, False, False, False)
        Dim norm_resp As String = norm(resp)
        rtf("  Response: " & norm_resp)
        If norm_resp.Contains("7F") OrElse norm_resp.Contains("5") Then
            rtf("  ✓ ECU is responding on " & tx & " → " & rx)
            Return "Normal"
        ElseIf resp.Contains(">") OrElse String.IsNullOrEmpty(norm_resp) Then
            rtf("  ✗ No response - check addresses " & tx & " → " & rx)
            Return "Unknown"
        Else
            rtf("  ? Unexpected: " & resp)
            Return "Unknown"
        End If
    End Function

    ' ====== HEADER PROBE - try UDS/KWP3 specific session/security requirements ======
    ' Note: ELM config must be set by caller before calling this
    Private Function ProbeHeaders(tx As String, rx As String, rtf As Action(Of String), norm As Func(Of String, String)) As HeaderProbeResult
        ' Tries seven prefixes in front of 021001 in list order and stops at the first reply with
        ' 5001 or 7F10. Found stays False if no prefix draws either one.
        Dim r As New HeaderProbeResult()
        rtf("=== HEADER PROBE PHASE ===")

        ' Convert hex TX to decimal for extended addressing (DA = TX value)
        ' e.g., 7D4 hex = 2260 decimal, and we'd send "DA" + 2260 in some cases
        Dim txDecimal As String = ""
        ' The first two characters of tx are read as hex and written back as two uppercase hex
        ' digits, so "7d4" gives "7D"; this value follows "DA" in the extended-address candidate.
        Try
            Dim txVal As Byte = CByte(Val("&H" & tx.Substring(0, 2)))
            txDecimal = txVal.ToString("X2")
        Catch
            txDecimal = tx.Substring(0, 2)
        End Try

        ' Try different addressing/header prefixes
        ' (name, prefix_hex, header_label)
        Dim t As New List(Of Tuple(Of String, String, String)) From {
            Tuple.Create("No prefix (raw)", "", "Physical"),
            Tuple.Create("ISO-TP Single frame", "02", "ISO-TP Single"),
            Tuple.Create("CAN-ID in payload (VW style)", "F1" & tx.Substring(0, 2), "CAN-ID Payload"),
            Tuple.Create("Target address prefix", tx.Substring(0, 2), "Target Address"),
            Tuple.Create("Extended addressing TA", "DA" & txDecimal, "Extended TA"),
            Tuple.Create("ISO 15765-2 Normal", "02", "ISO-TP Normal"),
            Tuple.Create("KWP2000 prefix A9", "A9", "KWP2000")
        }

        ' The "ISO-TP Single" and "ISO-TP Normal" entries both send 02021001 and differ only in
        ' the label that is recorded.
        For Each th In t
            Dim tn = th.Item1, th_addr = th.Item2, th_mode = th.Item3
            rtf(vbCrLf & "[TESTING] " & tn & " (prefix: """ & th_addr & """)")

            ' Build test cmd with specific prefix (raw mode — no ATCAF0, no ATS1/ATS0)
            Dim cmd As String = th_addr & "021001"

            ' Flush before sending
            If SP IsNot Nothing AndAlso SP.IsOpen Then SP.ReadExisting()
            Sleep(50)

            rtf("  Command: " & cmd)
            ' Each candidate's reply is normalized with the caller's norm function before it is
            ' checked.
            Dim resp As String = MainForm.SendElm(cmd, 800, 1.0F, False, False, False)
            Dim norm_resp As String = norm(resp)
            rtf("  Response: " & norm_resp)

            ' Success if we get positive response or "session control accepted"
            If norm_resp.Contains("5001") Then
                rtf("  ✓ POSITIVE - Session control accepted")
                r.Found = True
                r.Header = th_addr
                r.AddressingMode = th_mode
                Return r
            ElseIf norm_resp.Contains("7F10") AndAlso Not norm_resp.Contains("7F1922") Then
                ' r.Found is still False whenever this branch runs, so the first 7F10 reply ends
                ' the loop just as a 5001 does, returning that prefix.
                rtf("  ◐ PARTIAL - Header accepted, service rejected: " & norm_resp)
                ' Header is accepted but service not supported - save it!
                If Not r.Found Then
                    r.Found = True
                    r.Header = th_addr
                    r.AddressingMode = th_mode
                    rtf("  → Using this header as fallback")
                    Return r
                End If
            Else
                rtf("  ✗ REJECTED - " & norm_resp)
            End If

            Sleep(100)  ' Small delay between tests
        Next

        ' Reached only when no candidate drew 5001 or 7F10; Header and AddressingMode stay empty.
        r.Found = False
        Return r
    End Function

End Module

End Namespace
