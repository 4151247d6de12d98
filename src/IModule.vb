''' <summary>
''' Contract for a slot-numbered module that converts to and from a byte array, with the read
''' position passed by reference so implementations can move it, and exchanges values with
''' ClassSetData.
''' </summary>
Public Interface IModule
    '//************************************
    '// プロパティ 
    '//************************************
    Property SlotNo As UShort
    Property Size As UShort
    Property Version As String
    Property APIMode As Byte
    Property PowerStat As Byte
    '//************************************
    '// メソッド 
    '//************************************
    Sub FromByteArray(datas As Byte(), ByRef pos As Int32)
    Function ToByteArray() As Byte()
    Sub FromSetData(ByRef src As ClassSetData)
    Sub ToSetData(ByRef dest As ClassSetData)
    Sub Adjustment()
End Interface
