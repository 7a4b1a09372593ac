Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Public Class Abili
    ''' <summary>
    ''' XOR key for the decoded activation bytes; byte i (zero-based) is combined with character i+1
    ''' of this string.
    ''' </summary>
    Private Const Chiave As String = "brnndr87542fg205zmgrlna"
    ''' <summary>
    ''' The alphabet has 32 characters, so each character's index fits in 5 bits. LeggiKHREG turns
    ''' every activation-code character into five bits this way.
    ''' </summary>
    Private Const CaratteriValidi As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
    Private keySectionUSERS As RegistryKey
    Private KeyPathUSERS As String
    ''' <summary>
    ''' Starts True and is cleared only in LeggiKHREG, when the registry subkey is missing or its
    ''' marker values are rejected.
    ''' </summary>
    Private _EsisteAbilitazioneNelRegistry As Boolean = True
    <Obsolete()> Private abi_NomeCognome As New VB6.FixedLengthString(30)
    <Obsolete()> Private abi_Indirizzo As New VB6.FixedLengthString(30)
    <Obsolete()> Private abi_Cap As New VB6.FixedLengthString(5)
    <Obsolete()> Private abi_Citta As New VB6.FixedLengthString(20)
    <Obsolete()> Private abi_Provincia As New VB6.FixedLengthString(2)
    <Obsolete()> Public abi_Nserie_reg As New VB6.FixedLengthString(5)
    <Obsolete()> Private abi_Cod_Abilit As New VB6.FixedLengthString(32)
    Private abi_Data_Abilitazione As Long
    Private abi_Data_Ultimo_Avvio As Long
    <Obsolete()> Private abi_Email As New VB6.FixedLengthString(50)
    <Obsolete()> Private abi_Telefono As New VB6.FixedLengthString(50)

    ''' <summary>
    ''' Set only when LeggiKHREG validates the activation code; otherwise it keeps its previous
    ''' value, which is 0 on a new instance.
    ''' </summary>
    Public daAbi_CodiceCliente As Long

    ''' <summary>
    ''' Stores the string form of Value as a binary registry value, one byte per character via Asc,
    ''' so "AB" is written as bytes 65, 66. The subkey is opened for writing or created. Returns an
    ''' empty string on success; on error it shows a message box and returns the exception text.
    ''' </summary>
    Private Function SetKeyValue_Binary(ByVal _00_01_10 As String, ByVal keySection As RegistryKey, ByVal KeyPath As String, ByVal KeyName As String, ByVal Value As Object) As String

        Dim KeyCurrentUser As RegistryKey

        Dim ByteVal() As Byte
        ReDim ByteVal(Value.ToString.Length - 1)
        Try
            KeyCurrentUser = keySection.OpenSubKey(KeyPath & _00_01_10, True)

            If KeyCurrentUser Is Nothing Then
                KeyCurrentUser = keySection.CreateSubKey(KeyPath & _00_01_10)
            End If

            For i As Integer = 0 To Value.ToString.Length - 1
                ByteVal(i) = Asc(Value.ToString.Substring(i, 1))
            Next
            Value = ByteVal

            KeyCurrentUser.SetValue(KeyName, Value)
            KeyCurrentUser.Close()
            Return ""
        Catch ex As Exception
            MsgBox("Errore: " & ex.Message)
            Return ex.ToString
        End Try

    End Function

    ''' <summary>
    ''' Reverses SetKeyValue_Binary by rebuilding a string with Chr from each stored byte. Returns
    ''' an empty string when the subkey is missing or on any error, including a missing value, where
    ''' the late-bound GetUpperBound call on Nothing throws.
    ''' </summary>
    Private Function GetKeyValue_Binary( _
ByVal _00_01_10 As String, _
ByVal keySection As RegistryKey, _
ByVal KeyPath As String, _
ByVal KeyName As String _
) As String

        Dim KeyCurrentUser As RegistryKey
        Dim objReturn As String
        Dim ByteValue As Object

        Try

            KeyCurrentUser = keySection.OpenSubKey(KeyPath & _00_01_10)
            If KeyCurrentUser Is Nothing Then
                Return ""
            End If

            ByteValue = KeyCurrentUser.GetValue(KeyName)
            Dim iii As Integer

            objReturn = ""

            For iii = 0 To ByteValue.getupperbound(0)
                objReturn = objReturn + Chr(ByteValue(iii))
            Next iii

            KeyCurrentUser.Close()

            Return CType(objReturn, String)

        Catch
            Return ""
        End Try

    End Function

    Private Function DoesKeyExist(ByVal keySection As RegistryKey, ByVal KeyPath As String) As Boolean

        Dim KeyCurrentUser As RegistryKey

        KeyCurrentUser = keySection.OpenSubKey(KeyPath, False)
        Return (KeyCurrentUser IsNot Nothing)

    End Function

    ''' <summary>
    ''' Reads the registration fields stored under HKEY_USERS\.DEFAULT\SOFTWARE\KH1140 plus the
    ''' given suffix and decrypts them. It then decodes the activation code and verifies its
    ''' checksum. Returns True, with daAbi_CodiceCliente set, only when every step succeeds.
    ''' </summary>
    Public Function LeggiKHREG(ByVal _00_01_10 As String) As Boolean

        Dim gC_10 As Object = New Object
        '
        ' ** APERTURA CHIAVI DI SISTEMA **
        '
        keySectionUSERS = Registry.Users
        '
        ' ** PERCORSO CHIAVI DI SISTEMA **
        '
        KeyPathUSERS = ".DEFAULT\SOFTWARE\KH1140\"
        '
        ' ** VERIFICO ESISTENZA CHIAVI DI SISTEMA **
        '
        If DoesKeyExist(keySectionUSERS, KeyPathUSERS & _00_01_10) Then
            '
            ' ** CONTROLLO NUMERO PORZIONE INSTALLAZIONE KH1140 SUP. **
            '
            If (GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "000") <> "1" Or GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "007").Length = 26) Then
                ' On rejection no field is read, so the abi_ fields keep whatever an earlier call
                ' left in them.
                _EsisteAbilitazioneNelRegistry = False
                Return False
            End If
            '
            abi_NomeCognome.Value = GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "001")
            ' Assigning to a FixedLengthString pads shorter text with spaces and truncates longer
            ' text. Each field therefore has exactly the width that Decritta later loops over.
            abi_Indirizzo.Value = GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "002")
            abi_Cap.Value = GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "003")
            abi_Citta.Value = GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "004")
            abi_Provincia.Value = GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "005")
            abi_Nserie_reg.Value = GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "006")
            abi_Cod_Abilit.Value = GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "007")
            abi_Email.Value = GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "015")
            abi_Telefono.Value = GetKeyValue_Binary(_00_01_10, keySectionUSERS, KeyPathUSERS, "016")
            '
            If Not Trim(abi_Cod_Abilit.Value).Equals("") Then
                '
                abi_NomeCognome.Value = Decritta(abi_NomeCognome, 30)
                ' Decryption runs only when the raw activation code is non-blank. Each length
                ' passed matches the field's declared width, so Substring inside Decritta stays in
                ' range.
                abi_Indirizzo.Value = Decritta(abi_Indirizzo, 30)
                abi_Cap.Value = Decritta(abi_Cap, 5)
                abi_Citta.Value = Decritta(abi_Citta, 20)
                abi_Provincia.Value = Decritta(abi_Provincia, 2)
                abi_Nserie_reg.Value = Decritta(abi_Nserie_reg, 5)
                abi_Cod_Abilit.Value = Decritta(abi_Cod_Abilit, 32)
                abi_Email.Value = Decritta(abi_Email, 50)
                abi_Telefono.Value = Decritta(abi_Telefono, 50)
                '
            End If

        Else

            ' A missing subkey clears every field and returns False without touching
            ' daAbi_CodiceCliente.
            _EsisteAbilitazioneNelRegistry = False

            abi_NomeCognome.Value = ""
            abi_Indirizzo.Value = ""
            abi_Cap.Value = ""
            abi_Citta.Value = ""
            abi_Provincia.Value = ""
            abi_Nserie_reg.Value = ""
            abi_Cod_Abilit.Value = ""
            abi_Email.Value = ""
            abi_Telefono.Value = ""
            abi_Data_Ultimo_Avvio = 0

            abi_Cod_Abilit.Value = ""

            Return False
        End If

        ' ** Verifica Chiave Abilitazione **
        Dim iChar As Integer
        Dim sChar As String
        Dim sCodice As String
        Dim iCodice As String
        Dim sCurr As String = ""
        Dim strAbilitaKey As String = ""
        Dim data As Byte
        Dim A() As Integer
        Dim Ar() As Object
        Dim sCode As String = ""

        If Trim(abi_Cod_Abilit.ToString).Equals("") Then
            Return False
        End If

        ' The 32-character code yields 32 × 5 = 160 bits. For example, "C" is at index 2 and
        ' contributes "00010".
        For iChar = 0 To abi_Cod_Abilit.ToString.Length - 1
            sChar = abi_Cod_Abilit.ToString.Substring(iChar, 1)
            iCodice = CaratteriValidi.IndexOf(sChar)
            sCodice = NumberToBinString(iCodice, 5)
            sCurr = sCurr + sCodice
        Next iChar

        ' 160 bits give 20 bytes in A(0..19); A is declared one element longer, so A(20) stays 0
        ' and Ar(20) is never filled.
        A = BinStringToBytesArray(sCurr)

        ReDim Ar(UBound(A))

        ' decifra la chiave *
        For iChar = 0 To UBound(A) - 1
            data = A(iChar) Xor Asc(Mid(Chiave, iChar + 1, 1))
            Ar(iChar) = data
        Next iChar

        ' With UBound(Ar) = 20, bytes 0..17 are the payload and bytes 18 and 19 hold the checksum.
        If Not CheckChecksum(Ar) Then
            Return False
        End If

        ' The 18 payload bytes become a 144-bit string. Bits 44 through 61 (1-based) form the
        ' customer code, an 18-bit value from 0 to 262143.
        For iChar = 0 To UBound(Ar) - 3
            strAbilitaKey = strAbilitaKey & NumberToBinString(Ar(iChar), 8)
        Next iChar

        sCode = Mid(strAbilitaKey, 44, 18)

        'codice cliente
        daAbi_CodiceCliente = ByteStringToNumber(sCode)

        Return True

    End Function

    ''' <summary>
    ''' Builds the binary digits by repeated halving, least significant first, then left-pads with
    ''' zeros and keeps the rightmost nchar characters. Higher bits beyond nchar are dropped.
    ''' Example: 5 with nchar 5 gives "101", then "00101"; 0 gives "0...0".
    ''' </summary>
    Private Shared Function NumberToBinString(ByVal n As Long, ByVal nchar As Integer) As String
        Dim sRtn As String = ""

        Do
            If n \ 2 = n / 2 Then
                sRtn = "0" & sRtn
            Else
                sRtn = "1" & sRtn
            End If
            n = n \ 2
        Loop While n <> 0

        Dim sTemplate As String = "0000000000000000000000000000000000000000000000000000000000000000000000000000000000"
        sTemplate = sTemplate + sTemplate + sTemplate

        Return Right(sTemplate & sRtn, nchar)

    End Function

    ''' <summary>
    ''' Converts each 8-character group to a number. The array has Length\8 + 1 elements, so when
    ''' the length is a multiple of 8 the last element stays 0. A shorter trailing group is read as
    ''' a smaller number.
    ''' </summary>
    Private Shared Function BinStringToBytesArray(ByVal bs As String) As Integer()
        Dim i As Integer, b As Integer
        Dim ar(bs.Length \ 8) As Integer
        For i = 0 To bs.Length - 1 Step 8
            ar(b) = CType(ByteStringToNumber(Mid(bs, i + 1, 8)), Integer)
            b += 1
        Next
        Return ar
    End Function

    ''' <summary>
    ''' Sums every element except the last three, keeps the low 16 bits, then compares the high byte
    ''' with ar(UBound-2) and the low byte with ar(UBound-1). Example: a sum of 700 gives a high
    ''' byte of 2 and a low byte of 188.
    ''' </summary>
    Private Shared Function CheckChecksum(ByVal ar() As Object) As Boolean
        Dim p As Long
        Dim a As Integer
        For i As Integer = 0 To UBound(ar) - 3
            p = p + ar(i)
        Next
        p = p And &HFFFF
        a = p \ 256
        p = p And &HFF
        If a = ar(UBound(ar) - 2) And p = ar(UBound(ar) - 1) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Walks from the rightmost character, adding 2^b for each "1"; any other character counts as
    ''' 0. The function name serves as the accumulator, starting at 0. Example: "10110" gives 2 + 4
    ''' + 16 = 22.
    ''' </summary>
    Private Shared Function ByteStringToNumber(ByVal bs As String) As Long
        Dim i As Integer, b As Integer
        Dim n As Integer
        n = Len(bs)
        For i = n - 1 To 0 Step -1
            ByteStringToNumber = ByteStringToNumber + IIf(Mid(bs, i + 1, 1) = "1", 2 ^ b, 0)
            b = b + 1
        Next
    End Function

    ''' <summary>
    ''' XORs each character with the character at the same position of chiaveDecritta, reusing its
    ''' last character past its end. Because XOR is symmetric, running this on decrypted text gives
    ''' back the stored form. Substring throws if the field is shorter than length.
    ''' </summary>
    <Obsolete()> Private Function Decritta(ByVal campo As VB6.FixedLengthString, ByVal length As Short) As String

        Dim chiaveDecritta As String = "ap854jgds65l46fdlp4388s1vkdfjldjk425445frgfegffde1124qqyuyjy1254qq"
        Dim share As String = campo.Value.ToString
        Dim CHAR_A As String
        Dim CHAR_B As String
        Dim c As String = ""
        Dim i As Integer

        For i = 0 To length - 1
            CHAR_A = share.Substring(i, 1)
            If i < chiaveDecritta.Length Then
                CHAR_B = Convert.ToChar(Asc(CHAR_A) Xor Asc(chiaveDecritta.Substring(i, 1)))
            Else
                CHAR_B = Convert.ToChar(Asc(CHAR_A) Xor Asc(chiaveDecritta.Substring(chiaveDecritta.Length - 1, 1)))
            End If
            c &= CHAR_B
        Next i

        Return c

    End Function

    ''' <summary>
    ''' Creates a fresh instance and validates suffix "01". The result is 0 unless validation
    ''' succeeds, since an error or a False return leaves daAbi_CodiceCliente at its initial value.
    ''' </summary>
    Public Shared Function GetCodiceCliente() As Long
        On Error Resume Next
        Dim codiceCliente As Long
        Dim oAbili As New Abili
        oAbili.LeggiKHREG("01")
        codiceCliente = oAbili.daAbi_CodiceCliente
        oAbili = Nothing
        Return codiceCliente
    End Function

End Class
