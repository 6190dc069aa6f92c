''' <summary>
''' Shared numeric constants: SI scale factors, Boltzmann's constant and 2π as Decimal literals,
''' plus an enumeration of IO type codes numbered 0 to 5.
''' </summary>
Module Constants

    Public Const PICO = 0.000000000001D '10 ^ -12
    Public Const NANO = 0.000000001D '10 ^ -9
    Public Const MICRO = 0.000001D '10 ^ -6
    Public Const MILLI = 0.001D
    Public Const KILO = 1000D '10 ^ 3
    Public Const MEGA = 1000000D '10 ^ 6
    Public Const GIGA = 1000000000D '10 ^ 9

    Public Const BOLTZ = 0.0000000000000000000000138065D
    Public Const TWOPI = 6.28318530717959D ' 2*pi

    Public Enum IOTypes As Short
        REF = 0
        VCO = 1
        TOTAL = 2
        OPENLOOP = 3
        CLOSEDLOOP = 4
        FRACN = 5
    End Enum

End Module
