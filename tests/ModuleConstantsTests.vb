Imports Xunit

Public Class ModuleConstantsTests

    <Fact>
    Public Sub TypesRunFromOneWithoutGapsUpToMaxUnitTypeUsed()
        ' Enum.GetValues returns members sorted by value, so index i must hold i + 1; a missing 3
        ' would leave 4 at index 2 and fail.
        Dim values = [Enum].GetValues(GetType(UnitTypeEnum))
        For i = 0 To values.Length - 1
            Assert.Equal(i + 1, CInt(values(i)))
        Next
        ' The highest member must equal MaxUnitTypeUsed, so adding a type means raising that
        ' constant too.
        Assert.Equal(MaxUnitTypeUsed, CLng(values(values.Length - 1)))
    End Sub

    <Theory>
    <InlineData(32, 0)>
    <InlineData(212, 100)>
    Public Sub FahrenheitConvertsToKelvin(fahrenheit As Double, celsius As Double)
        ' Adds FtoR, then scales by RtoK; 32 °F must land on the same Kelvin value as 0 °C.
        Assert.Equal(celsius + CtoK, (fahrenheit + FtoR) * RtoK, 1.0E-9)
    End Sub

    Public Shared ReadOnly Property ScaleFactors As TheoryData(Of Double, Double, Double)
        Get
            ' Rows are actual, expected, relative tolerance: exact derivations use 1e-12,
            ' comparisons with rounded literals use 1e-5.
            Return New TheoryData(Of Double, Double, Double) From {
                {FTtoM, 0.3048, 1.0E-12},
                {FT3toM3, 1728 * IN3toM3, 1.0E-12},
                {FT3toM3, 0.0283168, 1.0E-5},
                {LBFtoN, LBMtoKG * KGFtoN, 1.0E-12},
                {PSIAtoMPA, LBFtoN / INtoM ^ 2 / 1000000.0, 1.0E-12},
                {PSIAtoMPA, 16 * OZSqrIntoMPA, 1.0E-5},
                {ATMtoMPa, 760 * MMHGtoMPA, 1.0E-12},
                {INH2OtoMPA, 25.4 * mmH2OtoMPA, 1.0E-5},
                {BTUtoKJ, CALtoJ * LBMtoKG * RtoK, 1.0E-12},
                {BTUtoW, 1000 * BTUtoKJ, 1.0E-12},
                {HPtoW, 550 * FTLBFtoJ, 1.0E-12},
                {LBFTtoNM, LBFtoN / FTtoM, 1.0E-12},
                {PoundFtToNewtonMeter, FTLBFtoJ, 1.0E-5},
                {PoundFtToKgMeter, FTLBFtoJ / KGFtoN, 1.0E-5},
                {TonneForceToNewton, 1000 * KGFtoN, 1.0E-12},
                {GPMtoLitersPerMin, 1000 * GALLONtoM3, 1.0E-5}
            }
        End Get
    End Property

    ''' <summary>Tolerance is relative to the expected value.</summary>
    <Theory>
    <MemberData(NameOf(ScaleFactors))>
    Public Sub DerivedScaleFactorsAgree(actual As Double, expected As Double, tolerance As Double)
        ' Dividing by expected makes the bound relative, so expected must be nonzero.
        Assert.InRange(Math.Abs(actual / expected - 1), 0, tolerance)
    End Sub

End Class
