Namespace TalneDex
''' <summary>
''' Module members are shared program-wide, so every form reads and writes these same values.
''' </summary>
Public Module GlobalVariables
    '-----? variables globales (toujours disponibles/accessibles)

    Public jpl As Boolean = False '-----? run-time language français MVC
    ''' <summary>
    ''' VB bounds are inclusive, so this holds twelve entries, indexes 0 to 11.
    ''' </summary>
    Public Enregistrement(11) As String '-----? éclairage du bouton d'enregistrement
    Public Init As Boolean = False '----? connexion à l'interface elecierge (fenetre obd)
    Public bike As Integer = 0 '---? n° du modèle de moto
    ''' <summary>
    ''' String fields without an initializer start as Nothing, not an empty string.
    ''' </summary>
    Public PID18R As String '------? códigos pid suportados. converidos de hexa em binario
    Public PID300R As String
    Public PID100R As String
    Public PID80R As String
    Public MyDTC As String '----? DTC
    Public key As String '-----? sem definiçao
    Public Model As String '-----? sem definição
    Public Alivecount As Integer = 0 '-----? contador que mantem a conexão com a elecierge
    Public elmerror As String '-----? armazena o ultimo erro da elecierge (sem définição)
    Public report As String '------? para o log da elecierge (sem definiçao)
    Public Cmd1 As String = "" '-----?? armazena o último comando dado à elecierge
    ''' <summary>
    ''' Two rows by eleven columns, indexes 0-1 and 0-10.
    ''' </summary>
    Public ecuTab(1, 10) As String '----? armazena as informaçõesdas ECUs do diagnostico
    Public carriage As String '-----? armazena o retorno carruagem da placa eléctronica do diagnóstico
    Public MyK As String 'Ms Array K125 TH, KS1200 PDMC, KC125 UO, KLX OZ
    Public pid As String '---? variable assignée aux PID supportés
    Public debug As String
End Module
End Namespace
