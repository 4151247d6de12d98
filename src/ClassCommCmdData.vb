''' <summary>
''' 通信データ(コマンドデータ部)を管理するクラス
''' </summary>
''' <remarks></remarks>
Public Class ClassCommCmdData

    ''' <summary>
    ''' Most request codes have a matching reply code. Only the four EEPRD/EEPWT request and reply
    ''' codes move the data area to DATA_TOP in Data, DataByte and DataSize; every other command
    ''' uses DATA_SLOT_TOP.
    ''' </summary>
    Public Const CMD_EEPRD_REQ As Byte = &H30     '48
    Public Const CMD_EEPWT_REQ As Byte = &H31     '49
    Public Const CMD_SPEQWT_REQ As Byte = &H32    '50
    Public Const CMD_EEPRD_REP As Byte = &H40     '64
    Public Const CMD_EEPWT_REP As Byte = &H41     '65
    Public Const CMD_SPEQWT_REP As Byte = &H42    '66
    Public Const CMD_SETDATA_START_REQ As Byte = &H50     '80
    Public Const CMD_SETDATA_START_REP As Byte = &H51     '81
    Public Const CMD_1SCENE_START_REQ As Byte = &H52     '82
    Public Const CMD_1SCENE_START_REP As Byte = &H53     '83
    Public Const CMD_SPEQ_START_REQ As Byte = &H54     '84
    Public Const CMD_SPEQ_START_REP As Byte = &H55     '85
    Public Const CMD_AUTO_COMM_SETTING_REQ As Byte = &HE0     '224
    Public Const CMD_CANCEL_REQ As Byte = &H60     '96
    Public Const CMD_CANCEL_REP As Byte = &H61     '97


    ''' <summary>
    ''' Whole-packet sizes in bytes, header included. CMD_SIZE_MAX equals the largest of them (138)
    ''' and also sizes the buffer, which is declared with upper index 138 and so holds 139 bytes.
    ''' </summary>
    Public Const CMD_SIZE_EEPRD_REQ As Integer = 10
    Public Const CMD_SIZE_EEPWT_REQ As Integer = 138
    Public Const CMD_SIZE_EEPRD_REP As Integer = 138
    Public Const CMD_SIZE_EEPWT_REP As Integer = 8
    Public Const CMD_SIZE_SETDATA_START_REQ As Integer = 8
    Public Const CMD_SIZE_SETDATA_START_REP As Integer = 11
    Public Const CMD_SIZE_1SCENE_START_REQ As Integer = 18
    Public Const CMD_SIZE_1SCENE_START_REP As Integer = 8
    Public Const CMD_SIZE_SPEQDATA_START_REQ As Integer = 8
    Public Const CMD_SIZE_SPEQDATA_START_REP As Integer = 10

    Public Const CMD_SIZE_AUTO_COMM_SETTING_REQ_ALL As Integer = 9
    Public Const CMD_SIZE_AUTO_COMM_SETTING_REQ As Integer = 7
    Public Const CMD_SIZE_CANCEL_REQ As Byte = 8

    Public Const CMD_SIZE_MAX As Integer = 138

    Public Const AutoCommSettingData As String = "TEST"

    ''' <summary>
    ''' Byte offsets in m_data. Command, length, status and free are two-byte little-endian fields
    ''' at 0, 2, 4 and 6, and the slot number takes bytes 8 and 9. For EEP commands the data starts
    ''' at 10, so bytes 8 and 9 are not part of Data.
    ''' </summary>
    Private Enum enumDataIdx As Integer
        HEAD_COMMAND = 0
        HEAD_LENGTH = 2
        HEAD_STATUS = 4
        HEAD_FREE = 6
        DATA_SLOT_TOP = 8
        DATA_TOP = 10
    End Enum

    'データメンバ
    Private m_data(CMD_SIZE_MAX) As Byte

    ' 初期化
    Public Sub New()
        ' Starts from an all-zero buffer, so every field reads 0 until it is set.
        Clear()
    End Sub

    ' 通信データパケットの配列を取得する
    Public ReadOnly Property Packet() As Byte()
        Get
            ' Returns the internal array itself, so writes through it change this packet. Its
            ' length stays 139 whatever Length says.
            Return m_data
        End Get
    End Property

    ' 通信データパケットの配列を取得する（1バイトデータ）
    Default Public ReadOnly Property PacketByte(ByVal idx As Integer) As Byte
        Get
            Dim butemp As Byte = &H0
            ' Indexes at or above CMD_SIZE_MAX read as 0 instead of throwing, so index 138 also
            ' reads as 0. A negative index still throws.
            If idx < CMD_SIZE_MAX Then
                butemp = m_data(idx)
            End If
            Return butemp
        End Get
    End Property

    ' コマンド
    Public Property Command() As UShort
        Set(ByVal value As UShort)
            ' Stored little-endian: 0x0130 puts 0x30 in byte 0 and 0x01 in byte 1, and the getter
            ' rebuilds the value as byte0 + (byte1 << 8). Length, Status, FreeData and SlotNo use
            ' the same layout at their own offsets.
            m_data(enumDataIdx.HEAD_COMMAND) = value And &HFF
            m_data(enumDataIdx.HEAD_COMMAND + 1) = (value And &HFF00) >> 8
        End Set
        Get
            Return m_data(enumDataIdx.HEAD_COMMAND) + (CUShort(m_data(enumDataIdx.HEAD_COMMAND + 1)) << 8)
        End Get
    End Property

    ' データ長
    Public Property Length() As UShort
        Set(ByVal value As UShort)
            ' Holds the whole packet length including the header. Data and DataSize subtract the
            ' data offset from it, and the Data setter never writes it, so callers must set it
            ' themselves.
            m_data(enumDataIdx.HEAD_LENGTH) = value And &HFF
            m_data(enumDataIdx.HEAD_LENGTH + 1) = (value And &HFF00) >> 8
        End Set
        Get
            Return m_data(enumDataIdx.HEAD_LENGTH) + (CUShort(m_data(enumDataIdx.HEAD_LENGTH + 1)) << 8)

        End Get
    End Property

    ' ステータス
    Public Property Status() As UShort
        Set(ByVal value As UShort)
            m_data(enumDataIdx.HEAD_STATUS) = value And &HFF
            m_data(enumDataIdx.HEAD_STATUS + 1) = (value And &HFF00) >> 8
        End Set
        Get
            Dim ustemp As UShort = &H0
            ustemp = m_data(enumDataIdx.HEAD_STATUS) + (CUShort(m_data(enumDataIdx.HEAD_STATUS + 1)) << 8)
            Return ustemp
        End Get
    End Property

    ' フリー
    Public Property FreeData() As UShort
        Set(ByVal value As UShort)
            m_data(enumDataIdx.HEAD_FREE) = value And &HFF
            m_data(enumDataIdx.HEAD_FREE + 1) = (value And &HFF00) >> 8
        End Set
        Get
            Dim ustemp As UShort = &H0
            ustemp = m_data(enumDataIdx.HEAD_FREE) + (CUShort(m_data(enumDataIdx.HEAD_FREE + 1)) << 8)
            Return ustemp
        End Get
    End Property

    ''' <summary>
    ''' Single bytes that overlap the slot field: major is byte 9 and minor is byte 8, so setting
    ''' SlotNo overwrites both. Only the low byte is kept, so 0x0102 is stored as 0x02.
    ''' </summary>
    Public Property VersionMajorData() As UShort
        Set(ByVal value As UShort)
            m_data(9) = value And &HFF
        End Set
        Get
            Dim ustemp As UShort = &H0
            ustemp = m_data(9)
            Return ustemp
        End Get
    End Property
    Public Property VersionMinorData() As UShort
        Set(ByVal value As UShort)
            m_data(8) = value And &HFF
        End Set
        Get
            Dim ustemp As UShort = &H0
            ustemp = m_data(8)
            Return ustemp
        End Get
    End Property

    ''' <summary>
    ''' Byte 10 is DATA_TOP, so for EEP commands this is also the first byte of Data and
    ''' DataByte(0).
    ''' </summary>
    Public Property VersionSetData() As UShort
        Set(ByVal value As UShort)
            m_data(10) = value And &HFF
        End Set
        Get
            Dim ustemp As UShort = &H0
            ustemp = m_data(10)
            Return ustemp
        End Get
    End Property

    ' スロット番号（現状、スロット番号は1オリジン）
    Public Property SlotNo() As UShort
        Set(ByVal value As UShort)
            ' For non-EEP commands these bytes are also the start of the data area, so writing
            ' Data or DataByte(0) or DataByte(1) replaces the slot number, and the reverse.
            m_data(enumDataIdx.DATA_SLOT_TOP) = value And &HFF
            m_data(enumDataIdx.DATA_SLOT_TOP + 1) = (value And &HFF00) >> 8
        End Set
        Get
            Dim ustemp As UShort = &H0
            ustemp = m_data(enumDataIdx.DATA_SLOT_TOP) + (CUShort(m_data(enumDataIdx.DATA_SLOT_TOP + 1)) << 8)
            Return ustemp
        End Get
    End Property

    ' データ部
    Public Property Data() As Byte()
        Set(ByVal value() As Byte)
            ' Command must be set first because it picks the copy offset. The copy is clamped to
            ' the buffer: for an EEP command, a 200-byte value starting at 10 copies only 139 - 10
            ' = 129 bytes, while a 128-byte value ends at byte 137.
            Dim ustemp As UShort = Command
            Dim uslen As UShort = value.Length
            Dim ushead As UShort

            If ustemp = CMD_EEPRD_REQ _
            Or ustemp = CMD_EEPRD_REP _
            Or ustemp = CMD_EEPWT_REQ _
            Or ustemp = CMD_EEPWT_REP _
            Then
                ushead = enumDataIdx.DATA_TOP
            Else
                ushead = enumDataIdx.DATA_SLOT_TOP
            End If

            If ushead + uslen > m_data.Length Then
                uslen = m_data.Length - ushead
            End If
            Array.Copy(value, 0, m_data, ushead, uslen)
        End Set
        Get
            ' Returns a new array of Length minus the offset. An EEP reply with Length 138 gives
            ' 128 bytes from index 10, a non-EEP packet with Length 11 gives 3 bytes from index 8,
            ' and a Length equal to the offset gives an empty array.
            Dim ustemp As UShort = Command
            Dim uslen As UShort = Length
            Dim arbuttemp(0) As Byte

            If uslen > m_data.Length Then
                uslen = m_data.Length
            End If

            If ustemp = CMD_EEPRD_REQ _
            Or ustemp = CMD_EEPRD_REP _
            Or ustemp = CMD_EEPWT_REQ _
            Or ustemp = CMD_EEPWT_REP _
            Then
                ReDim arbuttemp(uslen - enumDataIdx.DATA_TOP - 1)
                Array.Copy(m_data, enumDataIdx.DATA_TOP, arbuttemp, 0, arbuttemp.Length)
            Else
                ReDim arbuttemp(uslen - enumDataIdx.DATA_SLOT_TOP - 1)
                Array.Copy(m_data, enumDataIdx.DATA_SLOT_TOP, arbuttemp, 0, arbuttemp.Length)
            End If

            Return arbuttemp
        End Get
    End Property

    ''' <summary>
    ''' idx counts from the data area picked by Command. DataByte(5) is m_data(15) for EEP commands
    ''' and m_data(13) for others; an index past the buffer is ignored on write and reads as 0.
    ''' </summary>
    Public Property DataByte(ByVal idx As Integer) As Byte
        Set(ByVal value As Byte)
            Dim ustemp As UShort = Command
            Dim ushead As UShort

            If ustemp = CMD_EEPRD_REQ _
            Or ustemp = CMD_EEPRD_REP _
            Or ustemp = CMD_EEPWT_REQ _
            Or ustemp = CMD_EEPWT_REP _
            Then
                ushead = enumDataIdx.DATA_TOP
            Else
                ushead = enumDataIdx.DATA_SLOT_TOP
            End If

            If ushead + idx < m_data.Length Then
                m_data(ushead + idx) = value
            End If
        End Set
        Get
            Dim ustemp As UShort = Command
            Dim butemp As Byte = &H0
            Dim ushead As UShort

            If ustemp = CMD_EEPRD_REQ _
            Or ustemp = CMD_EEPRD_REP _
            Or ustemp = CMD_EEPWT_REQ _
            Or ustemp = CMD_EEPWT_REP _
            Then
                ushead = enumDataIdx.DATA_TOP
            Else
                ushead = enumDataIdx.DATA_SLOT_TOP
            End If

            If ushead + idx < m_data.Length Then
                butemp = m_data(ushead + idx)
            End If

            Return butemp

        End Get
    End Property
    ''' <summary>
    ''' Length 138 on an EEP command gives 128, and Length 11 on another command gives 3. A Length
    ''' below the offset floors at 0 instead of wrapping.
    ''' </summary>
    Public ReadOnly Property DataSize() As UShort
        Get
            Dim ustemp As UShort = Command
            Dim uslen As UShort = Length

            If uslen > m_data.Length Then
                uslen = m_data.Length
            End If

            If ustemp = CMD_EEPRD_REQ _
            Or ustemp = CMD_EEPRD_REP _
            Or ustemp = CMD_EEPWT_REQ _
            Or ustemp = CMD_EEPWT_REP _
            Then
                uslen = Math.Max(uslen - enumDataIdx.DATA_TOP, 0)
            Else
                uslen = Math.Max(uslen - enumDataIdx.DATA_SLOT_TOP, 0)
            End If

            Return uslen
        End Get
    End Property

    Public ReadOnly Property CmdSizeSetDataStartRep() As Integer
        Get
            Dim butemp As Byte = &H0
            butemp = CMD_SIZE_SETDATA_START_REP
            Return butemp
        End Get
    End Property

    ' エリアのクリア
    Public Sub Clear()
        Array.Clear(m_data, 0, m_data.Length)
    End Sub

    'データコピー
    Public Sub SetPacket(ByVal packet() As Byte, ByVal len As UShort)
        ' Copies the first len bytes to offset 0, capped at 139. Bytes past len keep what earlier
        ' packets or setters left, because the buffer is not cleared first. packet must hold at
        ' least that many bytes, or Array.Copy throws.
        If len > m_data.Length Then
            len = m_data.Length
        End If
        Array.Copy(packet, m_data, len)
    End Sub
End Class
