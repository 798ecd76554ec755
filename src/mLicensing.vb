Imports System.Text
Imports System.Security.Cryptography
Imports System.Management

Friend Class mLicensing
    Private Const VALID_CHARACTERS As String = "0123456789ABCDEFGHJKLMNPQRSTUVWXYZ"
    Private Const DEFAULT_FORMAT As String = "&&&&&-&&&&&-&&&&&-&&&&&"

    Public Shared Function CreateKey(ApplicationKey As String, ByVal UserName As String, _
    Optional ByVal sFormat As String = DEFAULT_FORMAT, _
    Optional ByVal ValidCharacters As String = VALID_CHARACTERS) As String

        Dim RegisterKey As String = Nothing
        Dim Character As String
        Dim hash As Integer
        Dim C As Integer, I As Integer, tmp As String

        ' make the name lower case -- we won't be distinguishing the same name
        ' with different case to be different -- also trim it
        Dim sName As String = LCase(Trim$(UserName))

        ' there must be something there
        If Len(sName) = 0 Then
            Err.Raise(vbObjectError + 1001, , "Invalid Username")
            Return 0
        End If

        ' Generate the hash value.
        For I = 1 To CountAmpersands(sFormat)
            ' to make different keys for differently-ordered passwords
            tmp = Mid$(sName, (I Mod Len(sName)) + 1, 1)

            ' to emphasize different parts of license key
            Character = Mid$(ApplicationKey, (I Mod Len(ApplicationKey)) + 1, 1)

            ' encode the character to obfuscate it
            hash = ((Asc(Character) * I * Len(ApplicationKey)) + 1) Mod _
                Len(ValidCharacters) + 1

            ' encode the temp character
            tmp = Chr(Asc(tmp) Xor hash)

            'calculate the position in the array
            hash = ((Asc(Character) * I * Len(UserName)) + 1) Mod _
                Len(ValidCharacters) + 1

            'xor a position in the array with the temp value
            tmp = Chr(Asc(tmp) Xor hash)

            'make the combined value with the original character to an index
            C = (Asc(tmp) Xor Asc(Character)) Mod _
                Len(ValidCharacters) + 1

            'get the character for that index
            RegisterKey = RegisterKey & Mid$(ValidCharacters, C, 1)
        Next I

        Return RegisterKey
    End Function

    Public Shared Function CountAmpersands(ByVal Format As String) As Integer
        Dim I As Integer

        Dim Count As Integer = 0 ' Number of ampersand found.
        For I = 1 To Len(Format)
            If Mid$(Format, I, 1) = "&" Then

                Count = Count + 1
            End If
        Next

        Return Count
    End Function

    ''' <summary>
    ''' Determines if the key specified is valid for the given username.
    ''' </summary>
    Public Shared Function IsGoodKey(ApplicationKey As String, _
        ByVal UserName As String, ByVal Key As String, _
        Optional ByVal sFormat As String = DEFAULT_FORMAT, _
        Optional ByVal ValidCharacters As String = VALID_CHARACTERS) As Boolean

        ' remove hyphens
        Key = RemoveCharacter(Key, "-"c)

        If LCase(Trim$(Key)) = LCase(CreateKey(ApplicationKey, UserName, sFormat, ValidCharacters)) Then
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Hash convert string to MD5.
    ''' </summary>
    Public Shared Function HashData(ByVal s As String) As String
        Dim data As Byte() = New UnicodeEncoding().GetBytes(s)
        Dim result As Byte() = New MD5CryptoServiceProvider().ComputeHash(data)

        Return (BitConverter.ToString(result))
    End Function

    Public Shared Function getMacAddress() As String
        Dim sMacAddress As String = String.Empty
        Dim mc As ManagementClass = New ManagementClass("Win32_NetworkAdapterConfiguration")
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        For Each mo As ManagementObject In moc
            If sMacAddress = String.Empty And CBool(mo.Properties("IPEnabled").Value) Then sMacAddress = mo.Properties("MacAddress").Value.ToString()
        Next

        Return RemoveCharacter(sMacAddress, ":")
    End Function

    Public Shared Function getCPU_ID() As String
        Dim sId As String = String.Empty
        Dim mc As ManagementClass = New ManagementClass("Win32_Processor")
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        For Each mo As ManagementObject In moc
            If sId = String.Empty Then sId = mo.Properties("ProcessorId").Value.ToString()
        Next
        Return sId
    End Function

    ''' <summary>
    ''' Remove the character from the given string
    ''' </summary>
    Public Shared Function RemoveCharacter(stringToCleanUp As String, characterToRemove As Char) As String
        Return stringToCleanUp.Replace(characterToRemove, "")
    End Function

    Public Shared Function RequestCode() As String
        Return HashData(getCPU_ID + getMacAddress)
    End Function
End Class
