''' <summary>
''' Shared fields that Form2 uses for pressure, slopes, boiling temperature and enthalpy.
''' </summary>
Module Module1
    Public b, p As Double
    Public Const T0 = 273
    Public pM, T As Double
    Public H, pB, TS As Single
    Public EnthalpieW0, EnthalpieW1 As Single
    Public a(8) As Single

End Module
