''' <summary>
''' Builds a machine code from the serial number of the system drive and checks a locally stored
''' code against it. Fc_AppKeyControlNum reads the serial and passes it through Kodla, which turns
''' each character into its character code. Fc_MakineKoduUret then maps each digit of that number to
''' a letter. Fc_LisansKontrol compares the INI value with a freshly computed code, so a stored code
''' matches only on the same drive. Fc_LisansUret and Fc_LisansCoz swap letters and digits with
''' fixed replacements.
''' </summary>
Module FcMakineKod
    Public Function Fc_MakineKoduUret() As String
        Dim LcFelanFilanDizi As String
        Dim LcFelanFsySadeceSayi As Double
        Dim LcBoyut As Integer
        Dim LcSayac As Integer
        LcFelanFilanDizi = ""
        Dim LcHarfDizisi(9) As String
        LcHarfDizisi(0) = "M"
        LcHarfDizisi(1) = "T"
        LcHarfDizisi(2) = "G"
        LcHarfDizisi(3) = "E"
        LcHarfDizisi(4) = "W"
        LcHarfDizisi(5) = "I"
        LcHarfDizisi(6) = "T"
        LcHarfDizisi(7) = "F"
        LcHarfDizisi(8) = "Y"
        LcHarfDizisi(9) = "C"
        ' Example: serial 123 becomes "495051" through Kodla (49, 50 and 51 are the codes of 1, 2
        ' and 3), and this is converted implicitly to a Double.
        LcFelanFsySadeceSayi = Math.Abs(Fc_AppKeyControlNum())
        LcSayac = 1
        LcBoyut = Len(Trim(CType(LcFelanFsySadeceSayi, String)))
        While LcSayac <= LcBoyut
            ' Each digit, read from the number's string form, indexes the 10-entry letter array,
            ' so digit 4 selects element 4; six digits give a six-letter code.
            LcFelanFilanDizi = LcFelanFilanDizi & LcHarfDizisi(Val(Mid(LcFelanFsySadeceSayi, LcSayac, 1)))
            LcSayac = LcSayac + 1
        End While
        Return LcFelanFilanDizi
    End Function

    Public Function Fc_LisansUret(ByVal LcMakineKod As String) As String
        Dim LcUretilenLisansKodi As String
        ' The replacements run in sequence. Once the "T" to "2" step has run, no T remains, so the
        ' later "T" to "7" step changes nothing.
        LcUretilenLisansKodi = Replace(LcMakineKod, "M", "1")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "T", "2")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "G", "3")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "E", "4")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "W", "5")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "I", "6")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "T", "7")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "F", "8")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "Y", "9")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "C", "0")
        Return LcUretilenLisansKodi
    End Function

    Public Function Fc_LisansCoz(ByVal LcMakineKod As String) As String
        Dim LcUretilenLisansKodi As String
        ' Digits become letters one after another; because the output letters are never digits, no
        ' replacement affects the result of an earlier one.
        LcUretilenLisansKodi = Replace(LcMakineKod, "1", "M")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "2", "T")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "3", "G")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "4", "E")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "5", "W")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "6", "I")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "7", "T")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "8", "F")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "9", "Y")
        LcUretilenLisansKodi = Replace(LcUretilenLisansKodi, "0", "C")
        Return LcUretilenLisansKodi
    End Function

    Public Function Fc_LisansKontrol() As Boolean
        On Error Resume Next
        Dim LvUserProfileDir As String
        LvUserProfileDir = System.Environment.GetEnvironmentVariable("UserProfile")

        Dim SiteIniFile As IniFile
        SiteIniFile = New IniFile(LvUserProfileDir + "\TheFile.ini")
        Dim x As String
        Dim y As String
        x = SiteIniFile.ReadValue("LISANS", "LisansKod")
        y = x
        ' An empty or missing stored value means the machine is unlicensed; otherwise the stored
        ' value must equal the code recomputed from this drive.
        If x.Length = 0 Then
            Return False
        Else
            y = Fc_MakineKoduUret()
        End If

        If x = y Then
            Return True
        Else
            Return False
        End If

    End Function

    Public Function Fc_AppKeyControlNum() As Double
        Dim FSO As Object
        Dim Drv As Object
        Dim DriveLetter As String
        DriveLetter = "c"
        FSO = CreateObject("Scripting.FileSystemObject")
        ' The path "c" is resolved to its drive, and FileSystemObject returns that drive's serial
        ' number, which may be negative.
        Drv = FSO.GetDrive(FSO.GetDriveName(FSO.GetAbsolutePathName(DriveLetter)))
        Dim hdSerial As Object = Drv.SerialNumber
        ' Kodla returns a string of character codes, which is converted implicitly to the Double
        ' return type.
        Return Kodla(Math.Abs(hdSerial))
    End Function

    Public Function Kodla(ByVal sql As String) As String

        Dim i As Byte, duzelt As String, sayac As Byte
        duzelt = ""
        Kodla = ""
        sayac = 1
        ' Appends the decimal character code of each character, so "-5" would become "4553"; the
        ' counter sayac takes no part in the result.
        For i = 1 To Len(sql)
            sayac = sayac + 1
            duzelt = Asc(Mid(sql, i, 1))
            Kodla = Kodla.ToString + duzelt.ToString
        Next
        Return Kodla.ToString
    End Function


End Module
