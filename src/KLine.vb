Option Compare Text

Namespace TalneDex
''' <summary>
''' Sends every request through the owning form's SendElm and writes results to that form's
''' controls. The form must be live for the whole lifetime of this object.
''' </summary>
Public Class KLine
    Private _form As Form1 ' Référence vers le "form-1" pour accéder à SendElm

    Public Sub New(form As Form1)
        _form = form
    End Sub

    '================= Séquence d'initialisation =================
    ''' <summary>
    ''' Envoie la séquence ELM standard : ATE0, ATL1, ATSP5.
    ''' Retourne True si la séquence est OK, False sinon.
    ''' </summary>
    Public Function InitSequence() As Boolean
        ' Each step runs only if the previous one answered OK. ATE0 turns echo off, ATL1 turns
        ' linefeeds on, and ATSP5 selects ISO 14230-4 KWP with fast init.
        If Not CheckOK(_form.SendElm("ate0", 10, 1.0F, False, False, False), "ate0") Then
            Return False
        End If
        If Not CheckOK(_form.SendElm("atl1", 10, 1.0F, False, False, False), "atl1") Then
            Return False
        End If
        If Not CheckOK(_form.SendElm("atsp5", 11, 1.0F, False, False, False), "atsp5") Then
            Return False
        End If

        Return True
    End Function

    Private Function CheckOK(resp As String, cmd As String) As Boolean
        If String.IsNullOrEmpty(resp) Then Return False
        ' The match is case-insensitive and succeeds on "OK" anywhere in the reply. A null or
        ' empty reply counts as failure.
        Return (resp.ToUpper().Contains("OK"))
    End Function

    '================= Lecture des données en différé ==================
    Public Sub ReadAllData()
        ReadA0()
        ReadTPS()
        ReadWaterTemp()
        ReadAirTemp()
        ReadVBat()
    End Sub

    '--- exemple: A0 => RPM ---
    Public Sub ReadA0()
        Dim resp As String = _form.SendElm("010C", 2, 1.0F, False, False, False)
        Dim rpm As Integer = ParseRPM(resp)
    End Sub

    '--- TPS => 0111 ---
    Public Sub ReadTPS()
        Dim resp As String = _form.SendElm("0111", 2, 1.0F, False, False, False)
        Dim tpsPct As Single = ParseTPS(resp)
    End Sub

    '--- Water temp => 0105 ---
    Public Sub ReadWaterTemp()
        Dim resp As String = _form.SendElm("0105", 2, 1.0F, False, False, False)
        Dim tEng As Integer = ParseTemp(resp)
    End Sub

    '--- Air temp => 010F ---
    Public Sub ReadAirTemp()
        Dim resp As String = _form.SendElm("010F", 2, 1.0F, False, False, False)
        Dim tAir As Integer = ParseTemp(resp)
    End Sub

    '--- Vbat => 0142 ---
    Public Sub ReadVBat()
        Dim resp As String = _form.SendElm("0142", 2, 1.0F, False, False, False)
        Dim vBat As Single = ParseVBat(resp)
    End Sub

    '--- Lecture des DTC => Service 03 ---
    ''' <summary>
    ''' Envoie "03" et retourne la liste des codes d'erreur (sous forme P0000, etc.)
    ''' </summary>
    Public Function ReadDTCs() As List(Of String)
        Dim resp As String = _form.SendElm("03", 2, 1.0F, False, False, False)

        Dim dtcList As New List(Of String)
        ' Exemple de réponse typique : "43 02 15 01 33 00" (en fonction du véhicule).
        ' On va parser chaque paire de la réponse. Le premier "43" indique la réponse de "03".
        ' Ensuite les octets vont par 2 => chaque octet A,B = 1 DTC.

        ' NB : Dans la réalité, selon la doc ECU, la décodification peut être plus fine.
        ' On fait un code basique ici.
        Dim resArr() As String = resp.Split(New Char() {" "c, vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        ' ex: ["43","02","06","01","33","00"]

        ' On cherche "43" au debut
        Dim startIdx As Integer = Array.IndexOf(resArr, "43") + 1
        ' s'il y a beaucoup d'octets, on les groupe par 2
        For i As Integer = startIdx To resArr.Length - 2 Step 2
            ' Bytes after the 43 header are read in pairs. When there is no 43, IndexOf returns -1
            ' and pairing starts at the first token. A 00 00 pair pads the reply and is skipped.
            If i + 1 < resArr.Length Then
                Dim hi As String = resArr(i)
                Dim lo As String = resArr(i + 1)
                Dim dtc As String = ParseDTC(hi, lo)
                If Not String.IsNullOrEmpty(dtc) AndAlso dtc <> "P0000" Then
                    dtcList.Add(dtc)
                End If
            End If
        Next

        Return dtcList
    End Function

    ''' <summary>
    ''' Service 04 = clear DTCs. On vérifie si la réponse contient "44" => "C4 43"
    ''' </summary>
    Public Function ClearDTCs() As Boolean
        Dim resp As String = _form.SendElm("04", 2, 1.0F, False, False, False)
        ' A positive reply to service 04 carries 44 (the service plus 0x40). Any "44" anywhere in
        ' the reply counts as success.
        Return resp.Contains("44")  ' par ex. "C4 43"
    End Function

    '================= Méthodes de Parsing basiques ==================

    ''' <summary>
    ''' Recherche "41 0C A B" => RPM = ((A*256)+B)/4
    ''' </summary>
    Private Function ParseRPM(resp As String) As Integer
        ' ex: "41 0C 1A 80"
        Try
            Dim bytesArr() As String = resp.Split(" "c)
            ' The bound stops at Length-3 so that i+3 stays inside the array.
            For i As Integer = 0 To bytesArr.Length - 3
                If bytesArr(i) = "41" AndAlso bytesArr(i + 1) = "0C" Then
                    ' On a i= "41", i+1="0C", i+2="A", i+3="B"
                    Dim A As Integer = Convert.ToInt32(bytesArr(i + 2), 16)
                    Dim B As Integer = Convert.ToInt32(bytesArr(i + 3), 16)
                    ' Integer division is used. Example: "41 0C 1A 80" gives (26*256+128)\4 =
                    ' 6784\4 = 1696 rpm. Returns -1 when the header is not found or parsing
                    ' throws.
                    Dim rpm As Integer = ((A * 256) + B) \ 4
                    Return rpm
                End If
            Next
        Catch
        End Try
        Return -1
    End Function

    ''' <summary>
    ''' Recherche "41 11 A" => throttle => A*100/255
    ''' </summary>
    Private Function ParseTPS(resp As String) As Single
        ' ex: "41 11 3E"
        Try
            Dim bArr() As String = resp.Split(" "c)
            For i As Integer = 0 To bArr.Length - 2
                If bArr(i) = "41" AndAlso bArr(i + 1) = "11" Then
                    Dim A As Integer = Convert.ToInt32(bArr(i + 2), 16)
                    ' Example: 0x3E = 62 gives 62*100/255 ≈ 24.3 %. Returns -1 when nothing is
                    ' found.
                    Return CSng(A * 100.0F / 255.0F)
                End If
            Next
        Catch
        End Try
        Return -1
    End Function

    ''' <summary>
    ''' Recherche "41 05 A" => Temp = A-40°C  (Water) ou "41 0F A" => Air
    ''' </summary>
    Private Function ParseTemp(resp As String) As Integer
        ' ex: "41 05 90"
        Try
            Dim bArr() As String = resp.Split(" "c)
            For i As Integer = 0 To bArr.Length - 2
                If bArr(i) = "41" AndAlso (bArr(i + 1) = "05" OrElse bArr(i + 1) = "0F") Then
                    Dim A As Integer = Convert.ToInt32(bArr(i + 2), 16)
                    ' Example: 0x90 = 144 gives 104 °C. The -100 sentinel lies outside the
                    ' -40..215 range that this formula can produce.
                    Dim cTemp As Integer = A - 40
                    Return cTemp
                End If
            Next
        Catch
        End Try
        Return -100
    End Function

    ''' <summary>
    ''' Recherche "41 42 A B" => vBat=((A*256)+B)/1000
    ''' </summary>
    Private Function ParseVBat(resp As String) As Single
        ' ex: "41 42 21 8E"
        Try
            Dim bArr() As String = resp.Split(" "c)
            For i As Integer = 0 To bArr.Length - 3
                If bArr(i) = "41" AndAlso bArr(i + 1) = "42" Then
                    Dim A As Integer = Convert.ToInt32(bArr(i + 2), 16)
                    Dim B As Integer = Convert.ToInt32(bArr(i + 3), 16)
                    Dim val As Integer = ((A * 256) + B)
                    ' Example: "41 42 21 8E" gives 0x218E = 8590, so 8.59 V.
                    Return CSng(val / 1000.0F)
                End If
            Next
        Catch
        End Try
        Return -1
    End Function

    ''' <summary>
    ''' Convertit (b1,b2) en code style P0101, C0510, etc.
    ''' On va prendre l’approche la plus simple (SAE J2012).
    ''' P=00, C=01, B=10, U=11.
    ''' </summary>
    Private Function ParseDTC(b1 As String, b2 As String) As String
        Try
            ' Example: "01","33" gives type 0 (P) and code (0x01<<8)|0x33 = 0x0133, so "P0133".
            ' "C1","23" gives type 3 (U) and code 0x0123, so "U0123". Any non-hex byte lands in
            ' Catch and returns "", which ReadDTCs skips.
            Dim v1 As Integer = Convert.ToInt32(b1, 16)
            Dim v2 As Integer = Convert.ToInt32(b2, 16)

            ' Les 2 bits de poids fort de v1 indiquent la lettre
            Dim typeBits As Integer = (v1 >> 6) And &H3  ' 2 bits
            Dim letterStr As String = ""
            Select Case typeBits
                Case 0 : letterStr = "P"
                Case 1 : letterStr = "C"
                Case 2 : letterStr = "B"
                Case 3 : letterStr = "U"
            End Select

            ' Le reste des 6 bits + 8 bits de v2 => code sur 4 digits
            Dim code As Integer = ((v1 And &H3F) << 8) Or v2
            ' ex: "0101", "0510", etc.

            Return $"{letterStr}{code:X4}" ' => "P0101"
        Catch
            Return ""
        End Try
    End Function

    '================= Poll 21A0 automatiquement ==================

    Public Sub Poll21A0()
        ' The 21A0 request is sent only while CheckBox2 is ticked, so clearing it stops the bus
        ' traffic for this block.
        If _form.CheckBox2.Checked = True Then
            ' Envoyer la requête 21A0
            Dim tampon As String = _form.SendElm("21A0", 2, 1.0F, False, False, False)

            ' Vérifier si la réponse est valide
            Call Parse21A0(tampon)
        End If
    End Sub

    Private Sub Parse21A0(tampon As String)
        ' Vérification que le tampon contient une réponse complète
        If Not String.IsNullOrEmpty(tampon) Then
            ' Nettoyage de la réponse de l'ECU
            Dim cleanResponse As String = tampon.Replace(" ", "").Replace(vbCr, "").Replace(vbLf, "").Replace(">", "").Trim()

            ' Vérification que la réponse contient bien "61A0"
            Dim startIdx As Integer = cleanResponse.IndexOf("61A0")
            ' 61A0 is the positive reply header to the 21A0 request. Removing spaces, CR, LF and
            ' the '>' prompt first keeps the hex contiguous, so IndexOf and the offsets below work
            ' however the adapter formats lines.
            If startIdx >= 0 Then
                ' Extraction des données utiles (après le "61A0")
                Dim dataResponse As String = cleanResponse.Substring(startIdx + 4) ' +4 pour enlever "61A0"

                ' Vérification que la réponse contient assez de données pour être interprétée
                If dataResponse.Length >= 40 Then ' On s'attend à avoir au moins 20 octets (chaque octet = 2 caractères hex)
                    ' Construction d'une fonction pour extraire la valeur en hexadécimal d'un octet dans tmp
                    ' tampon est composé de palier binaire de 4 caractère ( 2 octet par variable) pour extraire Variable _AuP_(X)_(word)_H_Z
                    'Byte offster = (n°variable -1) * 2 + (AuP_(X) * 32) - 1
                    Dim GetValue = Function(byteOffset As Integer) Convert.ToInt32(dataResponse.Substring(byteOffset * 2, 4), 16)

                    ' Décodage de la réponse pour extraire chaque variable
                    Dim rpm As Integer = GetValue(0)                          ' AuP_1_0_Z
                    ' The cleaned reply has no separators, so GetValue(n) reads 4 hex characters
                    ' from character n*2: a big-endian 16-bit word starting at data byte n.
                    ' Example: data "0BB8…" gives rpm = 0x0BB8 = 3000.
                    Dim pression As Integer = GetValue(2)                     ' AuP_1_2_Z
                    Dim engTemp As Integer = GetValue(4) - 40                 ' AuP_1_4_Z
                    Dim airTemp As Integer = GetValue(6) - 40                 ' AuP_1_6_Z
                    ' Raw words are scaled here. Example: raw 900 gives 90.0, and raw 1500 gives
                    ' injection 1500*2/1000 = 3.000.
                    Dim tps As Single = GetValue(8) * 0.1F                    ' AuP_1_8_Z
                    Dim avance As Single = GetValue(10) * 0.1F                ' AuP_1_10_Z
                    Dim vbat As Single = GetValue(12) * 0.1F                  ' AuP_1_12_Z
                    Dim injection As Single = GetValue(14) * 2.0F / 1000.0F   ' AuP_1_14_Z
                    ' The highest word read (byte 16) ends at character 36, inside the 40
                    ' characters checked above.
                    Dim load As Single = GetValue(16) * 0.0125F               ' AuP_1_16_Z

                    ' Mise à jour des labels de ton interface utilisateur avec les valeurs
                    If _form.InvokeRequired Then
                        ' Controls may only be touched on the thread that created them, so a call
                        ' from a polling thread is marshalled through Invoke.
                        _form.Invoke(Sub() UpdateLabels21A0(rpm, pression, engTemp, airTemp, tps, avance, vbat, injection, load))
                    Else
                        UpdateLabels21A0(rpm, pression, engTemp, airTemp, tps, avance, vbat, injection, load)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub UpdateLabels21A0(rpm As Integer, pression As Integer, engTemp As Integer, airTemp As Integer, tps As Single, avance As Single, vbat As Single, injection As Single, load As Single)
        ' Mise à jour des labels de ton interface utilisateur avec les valeurs
        With _form
            .Label104.Text = rpm & " tr/min"         ' RPM
            .Label123.Text = pression & " mBar"      ' Pression
            .Label120.Text = engTemp & " °C"         ' Temp Moteur
            .Label119.Text = airTemp & " °C"         ' Temp Air
            .Label117.Text = tps.ToString("F1") & " °"   ' TPS
            .Label124.Text = avance.ToString("F1") & " °" ' Avance
            .Label118.Text = vbat.ToString("F1") & " V"  ' VBat
            .Label125.Text = injection.ToString("F3") & " ms"  ' Injection
            .Label122.Text = load.ToString("F3") & " kg/h"  ' Load
        End With
    End Sub

End Class
End Namespace
