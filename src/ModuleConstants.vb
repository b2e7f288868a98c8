''' <summary>
''' Numbers the unit categories 1 to 30 in declaration order, and collects constant factors for
''' converting customary units into SI-based ones such as kelvin, metres, kilograms, joules and MPa.
''' Most factors multiply a value in the first-named unit; CtoK and FtoR are offsets that are added
''' instead.
''' </summary>
Public Enum UnitTypeEnum
    TypeDistance = 1
    TypeTemperature
    TypeMass
    TypeVolume
    TypePressure
    TypeArea
    TypeForce
    TypePower
    TypeDensity
    TypeSpecificVolume
    TypeEnthalpy
    TypeEntropy
    TypeSpeedOfSound
    TypeViscosity
    TypeThermalConductivity
    TypeJouleThomson
    TypeEnergy
    TypeSurfaceTension
    TypeSpeed
    TypePercent
    TypeFlowRate
    TypeAbsPressure
    TypeStroke
    TypePistonRate
    TypeFuelRate
    TypeOilFlow
    TypeKinematicViscosity
    TypeKine_Dyn_Viscosity
    TypeLargeDistance
    TypeTorsional

End Enum

Module ModuleConstants

Public Const CtoK As Double = 273.15
Public Const FtoR As Double = 459.67
''' <summary>
''' Converts Rankine to kelvin; with FtoR, 32 °F gives (32 + 459.67) × RtoK = 273.15 K.
''' </summary>
Public Const RtoK As Double = 1 / 1.8 '0.5555555556

Public Const HtoS As Double = 3600 '1 hour = 3600 seconds

Public Const BARtoMPA As Double = 0.1 '1 bar = 0.1 MPA
Public Const KGFtoN As Double = 9.806650000000001

Public Const INtoM As Double = 0.0254
''' <summary>
''' Derived from INtoM, so a foot is 12 × 0.0254 = 0.3048 m.
''' </summary>
Public Const FTtoM As Double = INtoM * 12
Public Const LBMtoKG As Double = 0.45359237
Public Const CALtoJ As Double = 4.184
Public Const MMHGtoMPA As Double = 0.00013332236842105263
Public Const INH2OtoMPA As Double = 0.000249082
Public Const mmH2OtoMPA As Double = 0.00000980638

Public Const BTUtoKJ As Double = 1.0543502644888891
Public Const LBFtoN As Double = 4.4482216152605005
Public Const IN3toM3 As Double = INtoM ^ 3
Public Const FT3toM3 As Double = FTtoM ^ 3
Public Const GALLONtoM3 As Double = 0.0037854117839999997
Public Const PSIAtoMPA As Double = 0.0068947572931683625
''' <summary>
''' Works out to about 1.35582 J per foot-pound, the same factor as PoundFtToNewtonMeter.
''' </summary>
Public Const FTLBFtoJ As Double = LBFtoN * FTtoM
Public Const HPtoW As Double = 745.6998715822701
Public Const BTUtoW As Double = 1054.350264488889
Public Const LBFTtoNM As Double = 14.59390293720637
Public Const OZSqrIntoMPA As Double = 0.0004309223299991626

'GPM to LPM
Public Const GPMtoLitersPerMin As Single = 3.78541

''' <summary>
''' Equals TypeTorsional, the last UnitTypeEnum value (30). A new enum member would fall beyond this
''' bound unless it is raised too.
''' </summary>
Public Const MaxUnitTypeUsed As Long = 30

Public Const ATMtoMPa As Double = 0.101325
Public Const TonneForceToNewton As Double = 9806.65
Public Const PoundFtToKgMeter As Double = 0.1382552
Public Const PoundFtToNewtonMeter As Double = 1.35582


End Module
