Imports System.IO.Ports             ' Libreria per la gestione della RS-485
Imports System.Threading            ' Libreria per gestione richieste
Imports System.Net.Sockets          ' Libreria per gestione TX via TCP
Imports System.IO                   ' Libreria per gestione dei file con SteramWriter
Imports System.Collections          ' Libreria per gestione di ArrayList, Queque, Collection...

''' <summary>
''' Every member is one process-wide copy shared by all forms and by ThreadTx and ThreadImg. Nothing
''' here locks them, so callers must order their own access.
''' </summary>
Module Variabili_Costanti

#Region "-------------------------------------------- DATI DI CONFIGURAZIONE GENERALE E NOMI DEI FILE"

    ' =================================================
    ' ==== VERSIONE
    ' =================================================
    Public Const NOME_PROGETTO As String = "SoftwareEnergyManager"
    Public Admin_User As Integer


    ' =================================================
    ' ==== NOMI DEI FILE E VISUALIZZAZIONE GRAFICI
    ' =================================================
    Public WorkDirectory As String
    Public FileName As String
    Public PartialOffset As Integer              ' Conta i bytes provenienti dalla porta seriale
    Public TmpData As String                     ' Contiene i dati in via di stampa sulla TextBox
    ''' <summary>
    ''' Byte holds at most 255, so a longer page line needs a wider type.
    ''' </summary>
    Public Const LEN_LINE_PAGE As Byte = 93      ' Lunghezza Line Pagina E2
    ''' <summary>
    ''' New String(0) has Length 1, not 0. Its single element starts as Nothing.
    ''' </summary>
    Public Valute() As String = New String(0) {} ' Elenco delle valute
    Public PtX As Double
    Public PtY As Double


    ' =================================================
    ' ==== MODALITA'
    ' =================================================
    Public ComRS232 As SerialPort
    ''' <summary>
    ''' Byte-backed, so TP_320 is 0 and DP_120 is 1. Reordering swaps them.
    ''' </summary>
    Public Enum MASTER As Byte
        TP_320
        DP_120
    End Enum

    Public Enum TEMI As Byte
        BLUE
        SILVER
        BLACK
        SPARKLEORANGE
        SPARKLEPURPLE
        SPARKLEBLUE
        SYSTEM
        PROFESSIONAL
    End Enum

    Public Enum TX As Integer
        DEBUG
    End Enum


    ' =================================================
    ' ==== NUMERO DELLE UTENZE
    ' =================================================
    Public Enum UTENZE As Byte
        CEMC02
        CEMC04
        CEMU01
    End Enum
    Public Tot_Utenze As Integer
    Public Id_Utenza As Integer

#End Region

#Region "-------------------------------------------- DATI IN INGRESSO DALLA RETE RS-485"

    ' =================================================
    ' ==== DATI IN INGRESSO RS-485
    ' =================================================
    Public DatiCOM As String            ' Legge i dati nel buffer della porta seriale


    ' =================================================
    ' ==== CONNESSIONE TCP
    ' =================================================
    Public ClientSocket As TcpClient
    Public ServerStream As NetworkStream
    Public ServerAddress As String
    Public PortNumber As Integer
    Public LabelStato As String


    ' =================================================
    ' ==== COSTANTI RS-485
    ' =================================================
    Public Const STX As Byte = &H2                  ' Inizio Trasmissione
    Public Const ETX As Byte = &H3                  ' Fine Trasmissione
    Public Const EOT As Byte = &H4                  ' Fine Trasmissione Multipla
    Public Const ACK As Byte = &H6                  ' Conferma Ricevimento
    Public Const NACK As Byte = &HF                 ' Comando Errato
    Public Const HEXA As Byte = &H10                ' HEXA-DECIMALE

#End Region

#Region "-------------------------------------------- GESTIONE DEI FLAG E DEL DEBUG"

    ' =================================================
    ' ==== FLAG E MESSAGGI DI DEBUG
    ' =================================================
    Public FlgErrorDebug As Boolean
    Public MessaggioDebug As String
    Public TitoloDebug As String
    Public FlgOnLoad As Boolean
    Public FlgOK As Boolean
    Public FlgClose As Boolean
    Public FlgAnnulla As Boolean
    Public FlgLicenza As Boolean

#End Region

#Region "-------------------------------------------- CONFIGURAZIONE IMPIANTO, GPRS, FTP E EMAIL"

    ' =================================================
    ' ==== INFORMAZIONI IMPIANTO
    ' =================================================
    Public InfoImpianto As String
    Public InfoGestore As String
    Public InfoNote As String


    ' =================================================
    ' ==== GPRS
    ' =================================================
    Public GPRS_APN As String
    Public GPRS_Username As String
    Public GPRS_Password As String
    Public APN_Authentication As Boolean
    Public FlgModemConnesso As Boolean
    Public ModemNumber As String


    ' =================================================
    ' ==== FTP
    ' =================================================
    Public FTP_Server As String
    Public FTP_Username As String
    Public FTP_Password As String
    Public FTP_Authentication As Boolean
    Public PathFileScript As String
    Public NomeFileScript As String
    ''' <summary>
    ''' The constant is declared further down, which VB allows at module level. This holds 400
    ''' entries, indices 0 to 399.
    ''' </summary>
    Public FTPWeek_Utenza(MAX_NUM_UTENZE - 1) As String
    Public FTPMonth_Utenza(MAX_NUM_UTENZE - 1) As String
    Public Enum FTP_FILES As Integer
        WEEK
        MONTH
        DATI
    End Enum


    ' =================================================
    ' ==== EMAIL
    ' =================================================
    Public SMTP_SERVER As String
    Public SMTP_Username As String
    Public SMTP_Password As String
    Public SMTP_Authentication As Boolean
    Public FROM_Email_Addr As String
    Public TO_Email_Addr As String
    Public MAIL_SUBJECT As String

#End Region

#Region "-------------------------------------------- GESTIONE DEI PARAMETRI"

    ' =================================================
    ' ==== COSTANTI DATE
    ' =================================================
    Public Const MIN_WORD As Long = &H0&                'DATO A 16 BIT SENZA SEGNO
    Public Const MIN_LONG As Long = &H0&                'DATO A 32 BIT SENZA SEGNO
    Public Const MAX_WORD As Long = &HFFFF&             'DATO A 16 BIT SENZA SEGNO
    ''' <summary>
    ''' The trailing &amp; makes this a Long literal, 4294967295. Without it the same digits would
    ''' be the Integer -1.
    ''' </summary>
    Public Const MAX_LONG As Long = &HFFFFFFFF&         'DATO A 32 BIT SENZA SEGNO
    ''' <summary>
    ''' There is no suffix, so the literal is the Integer -32768, and it widens to Long as -32768.
    ''' </summary>
    Public Const MIN_WORD_INT As Long = &HFFFF8000      'DATO A 16 BIT CON SEGNO
    ''' <summary>
    ''' There is no suffix, so this is the Integer -2147483648 widened to Long.
    ''' </summary>
    Public Const MIN_LONG_INT As Long = &H80000000      'DATO A 32 BIT CON SEGNO
    Public Const MAX_WORD_INT As Long = &H7FFF          'DATO A 16 BIT CON SEGNO
    Public Const MAX_LONG_INT As Long = &H7FFFFFFF      'DATO A 32 BIT CON SEGNO


    ' =================================================
    ' ==== COSTANTI FLASH
    ' =================================================
    Public Const OFFSET_QUAD_FLASH As Integer = &H2000000
    Public Const CANCELLA_TUTTO As Integer = &HAA55


    ' =================================================
    ' ==== INDIRIZZI FLASH
    ' =================================================
    Public ThreadTx As Threading.Thread                ' Definizione dei thread in TX
    Public ThreadImg As Threading.Thread               ' Definizione dei thread in TX
    Public ImgBackRichiesta As Integer                 ' Valore di ritorno delle richiesta
    Public FileWriter As StreamWriter                  ' Definisce il file TXT dove salvare i dati
    Public Const LOG_ADDR As Integer = &H174
    Public Const MAX_NUM_UTENZE As Integer = 400
    Public Const MAX_PT_X_GRAFICI As Integer = 31


    ' =================================================
    ' ==== INDIRIZZI RTC IN FLASH
    ' =================================================
    Public MaxValueRichiesta As Long


    ' =================================================
    ' ==== CONVERTITORE DEL NUMERO IMG
    ' =================================================
    Public Val_Float As Double

    ''' <summary>
    ''' Values follow declaration order, ITALIANO 0 to TEDESCO 3.
    ''' </summary>
    Public Enum IDLINGUA As Integer
        ITALIANO
        INGLESE
        POLACCO
        TEDESCO
    End Enum
    Public ResourcesLang As Dictionary(Of Integer, String)


    ' =================================================
    ' ==== EMODE
    ' =================================================
    Public Const E_METER_COM As Integer = &H98        ' Comando da inviare
    Public Const E_METER_NUM As Integer = &H99        ' Numero di utenze presenti nella catena
    Public Const E_METER_NODE As Integer = &H9A       ' Indirizzo del nodo
    Public Const E_METER_CHAN As Integer = &H9B       ' Canale del nodo
    Public Const E_METER_COMMAND As Integer = &H9C    ' Comando da inviare al nodo
    Public Const E_METER_D_ADDR As Integer = &H9D     ' Indirizzo di richiesta dati
    Public Const E_METER_P_ADDR As Integer = &H9E     ' Indirizzo di partenza linee dati
    Public Const E_METER_W_ADDR As Integer = &H9F     ' Lunghezza linee richiesta linee dati


    ' =================================================
    ' ==== DATI SU FLASH
    ' =================================================
    Public Const DATA_METER_D_ADDR As Integer = &H340 ' Area dati dell'indirizzo "Utenza"
    Public Const DATA_METER_P_ADDR As Integer = &H360 ' Area dati dell'indirizzo "Data"
    Public Const DATA_METER_W_ADDR As Integer = &H3C0 ' Area della lunghezza per il comando
    ''' <summary>
    ''' &amp;H3E8 is 1000 decimal.
    ''' </summary>
    Public Const DATA_INI_MAN As Integer = &H3E8      ' Area della lunghezza paramentri config


    ' =================================================
    '       ENUMERATORI DEI FILE SALVATI IN TXT
    ' =================================================
    Public Enum PERIODO_SEL As Integer
        ANNUALE
        MENSILE
        SETTIMANALE
        GIORNALIERO
    End Enum


    ' =================================================
    '   DIMENIONI DELLE DATE E DICHIARAZIONE DEI PERIODI
    ' =================================================
    Public Contatto As Integer
    Public MaxDay As Integer
    Public DataIni As Date
    Public DataFin As Date
    Public Periodo As String
    Public Id_Periodo_Sel As Integer

    ' =================================================
    '    GESTIONE DEL CONSUMO TOTALE DELLE DEGLI UTENTI
    ' =================================================
    Public Totale_Orario As Double
    Public Totale_Double As Double
    ''' <summary>
    ''' Upper bound 3 gives four elements, indices 0 to 3, one per band in NUM_FASCE_ORARIE.
    ''' </summary>
    Public Consumo_Fascia(3) As Double
    Public Consumo_Double(3) As Double
    Public Importo_Totale As Double
    Public Importo_Fascia(3) As Double
    ''' <summary>
    ''' These are Integer, while StrutturaContatore.Costi holds the same four bands as strings.
    ''' </summary>
    Public Costi_Fasce(3) As Integer

    ' =================================================
    '             GESTIONE DELLE FASCE ORARIE
    ' =================================================
    Public Const NUM_FASCE_ORARIE As Integer = 4
    ''' <summary>
    ''' Values follow declaration order, so FASCIA_2 is 0 and FASCIA_1 is 1. Reordering swaps the
    ''' stored numbers.
    ''' </summary>
    Public Enum FASCIA_A As Integer
        FASCIA_2
        FASCIA_1
    End Enum
    ''' <summary>
    ''' Upper bound MAX_PT_X_GRAFICI gives 32 points per series, indices 0 to 31.
    ''' </summary>
    Public X_Fascia_1(MAX_PT_X_GRAFICI) As Double
    Public Y_Fascia_1(MAX_PT_X_GRAFICI) As Double
    Public X_Fascia_2(MAX_PT_X_GRAFICI) As Double
    Public Y_Fascia_2(MAX_PT_X_GRAFICI) As Double
    ''' <summary>
    ''' FASCIA_4 is 0 and FASCIA_3 is 1. Reordering swaps them.
    ''' </summary>
    Public Enum FASCIA_B As Integer
        FASCIA_4
        FASCIA_3
    End Enum
    Public X_Fascia_3(MAX_PT_X_GRAFICI) As Double
    Public Y_Fascia_3(MAX_PT_X_GRAFICI) As Double
    Public X_Fascia_4(MAX_PT_X_GRAFICI) As Double
    Public Y_Fascia_4(MAX_PT_X_GRAFICI) As Double

    ' =================================================
    '            STRUTTURA DEI CONTATORI E DELLE UTENZE
    ' =================================================
    Public ElencoContatori As List(Of StrutturaContatore)
    ''' <summary>
    ''' Holds 400 entries, indices 0 to 399, the same range as the FTP per-user arrays.
    ''' </summary>
    Public Cliente_Utenza(MAX_NUM_UTENZE - 1) As Integer

    ''' <summary>
    ''' One meter and its users. A new instance has an empty, non-Nothing user list and four band
    ''' costs.
    ''' </summary>
    Public Class StrutturaContatore
        Public Nome As String
        Public Num_Utenze As Integer
        Public ElencoUtenze As List(Of StrutturaUtenza)
        ''' <summary>
        ''' Costs are kept as text. Each starts as "0" so a numeric parse reads zero rather than
        ''' meeting Nothing.
        ''' </summary>
        Public Costi(3) As String

        Public Sub New()
            Nome = String.Empty
            Num_Utenze = 0
            If ElencoUtenze Is Nothing Then
                ElencoUtenze = New List(Of StrutturaUtenza)
            End If
            For i As Integer = 0 To 3
                Costi(i) = "0"
            Next
        End Sub

    End Class

    ''' <summary>
    ''' One user on a meter. All numbers start at 0 and the four band readings start as "0".
    ''' </summary>
    Public Class StrutturaUtenza
        Public Indirizzo As Integer
        Public Nome As String
        Public Credito As Double
        Public Potenza As Double
        Public Energia As Double
        ''' <summary>
        ''' Four band consumptions as text, indices 0 to 3, matching the four tariff bands.
        ''' </summary>
        Public Consumi(3) As String

        Public Sub New()
            Indirizzo = 0
            Nome = String.Empty
            Credito = 0
            Potenza = 0
            Energia = 0
            For i As Integer = 0 To 3
                Consumi(i) = "0"
            Next
        End Sub

    End Class

    ' =================================================
    '            STRUTTURA UNA RUBRICA CLIENTE
    ' =================================================
    Public IdCnt As Integer                       ' Intero che indica l'id di selezione
    ''' <summary>
    ''' Like Valute, this starts with one Nothing element rather than empty.
    ''' </summary>
    Public LineeFileUtenza() As String = New String(0) {}
    Public RubricaClienti As List(Of StrutturaContatto)
    ''' <summary>
    ''' Every field starts as String.Empty, so string calls on a fresh contact do not meet Nothing.
    ''' </summary>
    Public Class StrutturaContatto
        Public Nome As String
        Public Cognome As String
        Public CodiceFiscale As String
        Public Indirizzo As String
        Public CAP As String
        Public Citta As String
        Public Telefono As String
        Public Email As String

        Public Sub New()
            Nome = String.Empty
            Cognome = String.Empty
            CodiceFiscale = String.Empty
            Indirizzo = String.Empty
            CAP = String.Empty
            Citta = String.Empty
            Telefono = String.Empty
            Email = String.Empty
        End Sub

    End Class

#End Region

End Module
