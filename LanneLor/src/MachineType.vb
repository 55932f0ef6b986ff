''' <summary>
''' Enumerates two values, each under two names: A equals B1, M equals H1.
''' </summary>
Public Enum MachineType
    A = 0
    M = 1
    B1 = 0
    H1 = 1
End Enum
