''' <summary>
''' Implementers must provide the parameterless Subs Clear_IB, Clear_Sub and Clear_Data.
''' </summary>
Public Interface IMain
    Sub Clear_IB()
    Sub Clear_Sub()
    Sub Clear_Data()
End Interface
