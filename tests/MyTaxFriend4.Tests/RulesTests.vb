''' <summary>The checks and the date in words that the clients' jobs and the documents rest on (MyTaxFriendModule).</summary>
Public Class RulesTests
    ''' <summary>
    ''' Each assertion pair flips one thing from a passing number, so a failure points at the rule
    ''' that broke.
    ''' </summary>
    <Fact>
    Public Sub CheckAFMWantsNineDigitsEndingInTheCheckDigit()
        Assert.True(CheckAFM("090000045"))
        Assert.True(CheckAFM("100000090"))
        ' Only the last digit differs from the accepted 090000045, so the check digit alone
        ' decides.
        Assert.False(CheckAFM("090000046"))
        Assert.False(CheckAFM("09000045"))
        ' All zeros is refused even at the right length.
        Assert.False(CheckAFM("000000000"))
    End Sub

    <Fact>
    Public Sub CheckAMKAWantsElevenDigitsPassingTheLuhnSum()
        Assert.True(CheckAMKA("01018001238"))
        ' A space inside the number is accepted, so spaces are ignored before the length and sum
        ' checks.
        Assert.True(CheckAMKA("010180 01238"))
        Assert.False(CheckAMKA("01018001230"))
        Assert.False(CheckAMKA("0101800123"))
    End Sub

    <Fact>
    Public Sub CheckIBANWantsTheCountrysLengthAndTheMod97CheckDigits()
        ' An unknown country gives length 0, which no IBAN can match.
        Assert.Equal({27, 22, 0}, {GetIbanLen("GR"), GetIbanLen("DE"), GetIbanLen("XX")})
        ' Lower case and grouping spaces are accepted.
        Assert.True(CheckIBAN("gr12 0110 1250 0000 0001 2345 678"))
        Assert.True(CheckIBAN("DE89370400440532013000"))
        Assert.False(CheckIBAN("GR1201101250000000012345679"))
        Assert.False(CheckIBAN("GR120110125000000001234567"))
        ' DE's valid digits under an unknown country code still fail.
        Assert.False(CheckIBAN("XX89370400440532013000"))
    End Sub

    <Fact>
    Public Sub SayDateWritesTheDayInTheFeminineAndTheYearInTheNeuter()
        ' Runs of spaces are collapsed, so only the words and their order are compared, not
        ' SayDate's spacing.
        Dim words = Function(d As Date) String.Join(" ", SayDate(d).Split({" "c}, StringSplitOptions.RemoveEmptyEntries))
        Assert.Equal("ΕΙΚΟΣΙ ΜΙΑ ΜΑΡΤΙΟΥ ΧΙΛΙΑ ΕΝΝΙΑΚΟΣΙΑ ΟΓΔΟΝΤΑ ΠΕΝΤΕ", words(#3/21/1985#))
        Assert.Equal("ΤΡΕΙΣ ΜΑΪΟΥ ΔΥΟ ΧΙΛΙΑΔΕΣ ΤΡΙΑ", words(#5/3/2003#))
        ' A round year ends on the thousands, with no trailing word.
        Assert.Equal("ΔΕΚΑΤΡΕΙΣ ΔΕΚΕΜΒΡΙΟΥ ΔΥΟ ΧΙΛΙΑΔΕΣ", words(#12/13/2000#))
    End Sub
End Class
