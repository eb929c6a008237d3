' Stand-in for the maker's licence part of Apowersoft.CommUtilities, which can't be had.
' It keeps the current user's registration and the first run of the trial in a file of the
' user's data folder. It makes no key: a code counts only where the caller's ILicenseCompare
' accepts it.
Namespace Apowersoft.CommUtilities
    Public Enum enumLicenseLocation
        CurrentUser
    End Enum

    Public Enum enumLicenseState
        Invalid
        Valid
    End Enum

    Public Enum enumVerifyResult
        Fail
        Success
    End Enum

    Public Class License
        Public Interface ILicenseCompare
            Function Compare(Email As String, strCode As String) As Boolean
        End Interface

        ' The stand-in's own list of addresses whose licences are public or given away.
        Private Shared ReadOnly PublicLicenses As String() = {"public@vendor.example"}
        Private Shared ReadOnly GiveawayLicenses As String() = {"giveaway@vendor.example"}

        Private ReadOnly m_compare As ILicenseCompare
        Private ReadOnly m_file As String

        Public Property State As enumLicenseState = enumLicenseState.Invalid
        Public Property RegisteredEmail As String = ""

        Public Sub New(name As String, type As String, location As enumLicenseLocation, compare As ILicenseCompare)
            m_compare = compare
            m_file = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), name, "license" & type & ".txt")
            Verify()
        End Sub

        ' Line 1: first run of the trial; line 2: registered email; line 3: its code.
        Private Function ReadLines() As String()
            Dim lines As String() = If(File.Exists(m_file), File.ReadAllLines(m_file), New String() {})
            If lines.Length = 0 Then
                lines = {Date.Today.ToString("yyyy-MM-dd"), "", ""}
                WriteLines(lines)
            End If
            ReDim Preserve lines(2)
            Return lines
        End Function

        Private Sub WriteLines(lines As String())
            Directory.CreateDirectory(Path.GetDirectoryName(m_file))
            File.WriteAllLines(m_file, lines)
        End Sub

        Public Function Verify(email As String, code As String) As enumVerifyResult
            If email = "" OrElse Not m_compare.Compare(email, code) Then Return enumVerifyResult.Fail
            Dim lines As String() = ReadLines()
            lines(1) = email
            lines(2) = code
            WriteLines(lines)
            Return Verify()
        End Function

        Public Function Verify() As enumVerifyResult
            Dim lines As String() = ReadLines()
            If lines(1) <> "" AndAlso m_compare.Compare(lines(1), lines(2)) Then
                State = enumLicenseState.Valid
                RegisteredEmail = lines(1)
                Return enumVerifyResult.Success
            End If
            State = enumLicenseState.Invalid
            RegisteredEmail = ""
            Return enumVerifyResult.Fail
        End Function

        Public Function GetDaysLeft(days As Integer) As Integer
            Dim firstRun As Date
            If Not Date.TryParseExact(ReadLines()(0), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, firstRun) Then Return 0
            Return Math.Max(0, Math.Min(days, days - (Date.Today - firstRun).Days))
        End Function

        Public Function IsPublicLicense(email As String) As Boolean
            Return PublicLicenses.Contains(If(email = "", RegisteredEmail, email).ToLower())
        End Function

        Public Function IsGiveawayLicense(email As String) As Boolean
            Return GiveawayLicenses.Contains(If(email = "", RegisteredEmail, email).ToLower())
        End Function

        Public Shared Function IsValidEmail(email As String, maxLength As Integer) As Boolean
            Return email.Length <= maxLength AndAlso Global.System.Text.RegularExpressions.Regex.IsMatch(email, "^[^@\s]+@[^@\s]+\.[^@\s]+$")
        End Function
    End Class
End Namespace
