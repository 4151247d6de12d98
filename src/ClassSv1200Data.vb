' Defines serializable settings records: compressor, outputs, cross point, delay, ducker, and a
' D001 record that groups several others. Each class follows the same contract: Clear writes
' defaults, Copy pulls values member by member from another instance of the same class, and Equal
' compares them. Composite classes keep their own child objects and pass Clear, Copy and Equal
' down to them, so copying never swaps in the source's children. Array-backed classes guard
' indexes in their properties but use fixed bounds in Clear, Copy and Equal.
#Region "Compressor"
<Serializable()> _
Public Class ClassCompressorData
    Private m_Depth As Integer

    Property Depth() As Integer
        Get
            Return (m_Depth)
        End Get
        Set(ByVal Value As Integer)
            m_Depth = Value
        End Set
    End Property


    ''' <summary>メンバクリア</summary>
    Public Sub Clear()
        ' Default depth is 0; ClassD001Data.Clear resets its compressor through this.
        m_Depth = 0
    End Sub

    ''' <summary>メンバコピー</summary>
    ''' <param name="from">コピー元</param>
    Public Sub Copy(ByRef from As ClassCompressorData)
        With from
            m_Depth = .Depth
        End With
    End Sub

    ''' <summary>メンバ比較</summary>
    ''' <param name="op">比較対象</param>
    Public Function Equal(ByRef op As ClassCompressorData) As Boolean
        If (m_Depth = op.Depth) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
#End Region

#Region "Cout"
<Serializable()> _
Public Class ClassCoutData
    Private m_Use As Integer
    Private m_Selection As Integer

    Property Use() As Integer
        Get
            Return (m_Use)
        End Get
        Set(ByVal Value As Integer)
            m_Use = Value
        End Set
    End Property

    Property Selection() As Integer
        Get
            Return (m_Selection)
        End Get
        Set(ByVal Value As Integer)
            m_Selection = Value
        End Set
    End Property


    ''' <summary>メンバクリア</summary>
    Public Sub Clear()
        ' Both values reset to 0; the slot numbers that pair with these items are set separately
        ' by ClassCoutsData.Clear.
        m_Use = 0
        m_Selection = 0
    End Sub

    ''' <summary>メンバコピー</summary>
    ''' <param name="from">コピー元</param>
    Public Sub Copy(ByRef from As ClassCoutData)
        With from
            m_Use = .Use
            m_Selection = .Selection
        End With
    End Sub

    ''' <summary>メンバ比較</summary>
    ''' <param name="op">比較対象</param>
    Public Function Equal(ByRef op As ClassCoutData) As Boolean
        If (m_Use = op.Use And m_Selection = op.Selection) Then
            Return True
        Else
            Return False
        End If
    End Function

End Class

''' <summary>
''' Holds twelve parallel entries, indexes 0 to 11, each a slot number and a ClassCoutData item. The
''' constructor creates every item, so Clear, Copy and Equal can call them directly.
''' </summary>
<Serializable()> _
Public Class ClassCoutsData
    Private m_SlotNo(11) As Integer
    Private m_Item(11) As ClassCoutData

    Public Sub New()

        Dim i As Integer
        For i = LBound(m_Item) To UBound(m_Item)
            m_Item(i) = New ClassCoutData()
        Next
    End Sub

    ''' <summary>
    ''' An index outside 0 to
    ''' 11 reads 0, because the getter ends without a Return. A write outside that range is
    ''' dropped.
    ''' </summary>
    Property SlotNo(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_SlotNo) And idx <= UBound(m_SlotNo) Then
                Return (m_SlotNo(idx))
            End If

        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_SlotNo) And idx <= UBound(m_SlotNo) Then
                m_SlotNo(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Out-of-range reads give Nothing and out-of-range writes are ignored. If Nothing is
    ''' assigned in range, Clear, Copy and Equal will dereference it.
    ''' This is the default property, so couts(i) reads the item.
    ''' </summary>
    Default Property Item(ByVal idx As Integer) As ClassCoutData
        Get
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                Return (m_Item(idx))
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassCoutData)
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                m_Item(idx) = Value
            End If
        End Set
    End Property


    ''' <summary>メンバクリア</summary>
    Public Sub Clear()
        Dim i As Integer
        For i = LBound(m_Item) To UBound(m_Item)
            If (i <= 3) Then
                ' Default slots: indexes 0 to 3 get 8 and 4 to 11 get 9, so after Clear SlotNo(2)
                ' is 8 and SlotNo(10) is 9.
                m_SlotNo(i) = 8
            Else
                m_SlotNo(i) = 9
            End If
            ' The single-index overload clears only the item and leaves the slot number just
            ' written.
            Clear(i)
        Next
    End Sub

    ''' <summary>メンバクリア</summary>
    ''' <param name="idx">項目位置</param>
    Public Sub Clear(ByVal idx As Integer)
        If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
            m_Item(idx).Clear()
        End If
    End Sub

    ''' <summary>メンバコピー</summary>
    ''' <param name="from">コピー元</param>
    Public Sub Copy(ByRef from As ClassCoutsData)
        With from
            Dim i As Integer
            For i = LBound(m_Item) To UBound(m_Item)
                m_SlotNo(i) = .SlotNo(i)
                ' Copies values into this object's own item instead of sharing the source's
                ' instance, so later edits to one collection do not touch the other.
                m_Item(i).Copy(.Item(i))
            Next
        End With
    End Sub

    ''' <summary>メンバ比較</summary>
    ''' <param name="op">比較対象</param>
    Public Function Equal(ByRef op As ClassCoutsData) As Boolean

        Dim i As Integer
        With op
            For i = LBound(m_Item) To UBound(m_Item)
                ' Returns False at the first differing slot or item, checking from index 0 upward.
                If (m_SlotNo(i) <> .SlotNo(i)) Then
                    Return (False)
                End If

                If (m_Item(i).Equal(.Item(i)) = False) Then
                    Return (False)
                End If
            Next
        End With
        Return (True)

    End Function

End Class
#End Region

#Region "Cross Point"
''' <summary>
''' Eight cross-point entries, 0 to 7, each an on/off switch with a level; switching an entry also
''' rewrites its level.
''' </summary>
<Serializable()> _
Public Class ClassCrossPointData
    Private m_OnOff(7) As Boolean
    Private m_Level(7) As Integer

    Default Public Property OnOff(ByVal idx As Integer) As Boolean
        Get
            ' An out-of-range read returns False because the getter falls through without a
            ' Return.
            If idx >= LBound(m_OnOff) And idx <= UBound(m_OnOff) Then
                Return (m_OnOff(idx))
            End If
        End Get
        Set(ByVal Value As Boolean)
            If idx >= LBound(m_OnOff) And idx <= UBound(m_OnOff) Then
                ' The level is reset only when the state actually changes: turning off sets 0 and
                ' turning on sets enumFADER.PM0_0. Assigning the current state again leaves the
                ' level untouched.
                If (m_OnOff(idx) <> Value) Then
                    m_OnOff(idx) = Value
                    If Not m_OnOff(idx) Then
                        m_Level(idx) = 0
                    Else
                        m_Level(idx) = enumFADER.PM0_0
                    End If
                End If
            End If
        End Set
    End Property
    ''' <summary>Switches and Bus are other names of OnOff.</summary>
    Public Property Switches(ByVal idx As Integer) As Boolean
        Get
            Return OnOff(idx)
        End Get
        Set(ByVal Value As Boolean)
            OnOff(idx) = Value
        End Set
    End Property
    Public ReadOnly Property Bus(ByVal idx As Integer) As Boolean
        Get
            Return OnOff(idx)
        End Get
    End Property

    Public Property Level(ByVal idx As Integer) As Integer
        Get
            ' Out-of-range reads return 0 by falling through. Writes do not check OnOff, so an
            ' entry that is off can still hold a nonzero level.
            If idx >= LBound(m_Level) And idx <= UBound(m_Level) Then
                Return (m_Level(idx))
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_Level) And idx <= UBound(m_Level) Then
                m_Level(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>メンバクリア</summary>
    Public Sub Clear()
        Dim i As Integer
        For i = 0 To 7
            Clear(i)
        Next i
    End Sub

    ''' <summary>メンバクリア</summary>
    ''' <param name="idx">項目位置</param>
    Public Sub Clear(ByVal idx As Integer)
        If idx < 0 Or idx > 7 Then Exit Sub

        ' The default is on at enumFADER.PM0_0, written straight to the fields so the OnOff
        ' setter's level logic is bypassed.
        m_OnOff(idx) = True
        m_Level(idx) = enumFADER.PM0_0
    End Sub

    ''' <summary>メンバコピー</summary>
    ''' <param name="from">コピー元</param>
    Public Sub Copy(ByRef from As ClassCrossPointData)
        With from
            Dim i As Integer
            For i = 0 To 7
                ' Fields are assigned directly, so the source's state and level are both kept as
                ' they are, and the OnOff setter does not reset the level.
                m_OnOff(i) = .OnOff(i)
                m_Level(i) = .Level(i)
            Next i
        End With
    End Sub

    ''' <summary>メンバ比較</summary>
    ''' <param name="op">比較対象</param>
    Public Function Equal(ByRef op As ClassCrossPointData) As Boolean
        Dim i As Integer
        With op
            For i = 0 To 7

                If (m_OnOff(i) <> .OnOff(i)) Then
                    Return (False)
                End If

                If (m_Level(i) <> .Level(i)) Then
                    Return (False)
                End If
            Next i
        End With
        Return (True)

    End Function
End Class
#End Region

#Region "Delay"
<Serializable()> _
Public Class ClassDelayData
    Private m_Time As Integer

    Property Time() As Integer
        Get
            Return (m_Time)
        End Get
        Set(ByVal Value As Integer)
            m_Time = Value
        End Set
    End Property


    ''' <summary>メンバクリア</summary>
    Public Sub Clear()
        ' Default delay is enumDELAYTIME.OFF.
        m_Time = enumDELAYTIME.OFF
    End Sub

    ''' <summary>メンバコピー</summary>
    ''' <param name="from">コピー元</param>
    Public Sub Copy(ByRef from As ClassDelayData)
        With from
            m_Time = .Time
        End With
    End Sub

    ''' <summary>メンバ比較</summary>
    ''' <param name="op">比較対象</param>
    Public Function Equal(ByRef op As ClassDelayData) As Boolean
        If (m_Time = op.Time) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
#End Region

#Region "Ducker"
<Serializable()> _
Public Class ClassDuckerData
    Private m_OnOff As Boolean
    Private m_Depth As Integer
    Private m_Priority As Integer
    ''' <summary>
    ''' Set only by Clear and exposed by no property. Copy and Equal ignore it, so it keeps the
    ''' module from the last Clear.
    ''' </summary>
    Private m_Module As Integer

    Property OnOff() As Boolean
        Get
            Return (m_OnOff)
        End Get
        Set(ByVal Value As Boolean)
            m_OnOff = Value
        End Set
    End Property

    Property Depth() As Integer
        Get
            Return (m_Depth)
        End Get
        Set(ByVal Value As Integer)
            m_Depth = Value
        End Set
    End Property

    Property Priority() As Integer
        Get
            Return (m_Priority)
        End Get
        Set(ByVal Value As Integer)
            m_Priority = Value
        End Set
    End Property


    ''' <summary>メンバクリア</summary>
    Public Sub Clear(ByVal [mdl] As Integer)
        m_Module = [mdl]
        m_OnOff = True
        ' Defaults depend on the module passed: ZP001 gives depth 4, D001 gives priority 2, and
        ' otherwise depth is 0 and priority 3. Ducking is always switched on.
        If [mdl] = enumMODULE.ZP001 Then
            m_Depth = 4
        Else
            m_Depth = 0
        End If
        If m_Module = enumMODULE.D001 Then
            m_Priority = 2
        Else
            m_Priority = 3
        End If

    End Sub

    ''' <summary>メンバコピー</summary>
    ''' <param name="from">コピー元</param>
    Public Sub Copy(ByRef from As ClassDuckerData)
        With from
            m_OnOff = .OnOff
            m_Depth = .Depth
            m_Priority = .Priority


        End With
    End Sub

    ''' <summary>メンバ比較</summary>
    ''' <param name="op">比較対象</param>
    Public Function Equal(ByRef op As ClassDuckerData) As Boolean
        If (m_OnOff = op.OnOff And m_Depth = op.Depth And m_Priority = op.Priority) Then
            Return True
        Else
            Return False
        End If
    End Function

End Class
#End Region
#Region "D001"
''' <summary>
''' Settings for a D001 block: phantom power and sensitivity, plus six child records created with
''' the object.
''' </summary>
<Serializable()> _
Public Class ClassD001Data
    Private m_PhantomPower As Boolean
    Private m_Sensitivity As Integer
    Private m_Tone As New ClassToneData
    Private m_Loudness As New ClassLoudnessData
    Private m_Eq As New ClassEqData
    Private m_Filter As New ClassFilterData
    Private m_Compressor As New ClassCompressorData
    Private m_Vox As New ClassVoxData


    Property PhantomPower() As Boolean
        Get
            Return (m_PhantomPower)
        End Get
        Set(ByVal Value As Boolean)
            m_PhantomPower = Value
        End Set
    End Property

    Property Sensitivity() As Integer
        Get
            Return (m_Sensitivity)
        End Get
        Set(ByVal Value As Integer)
            m_Sensitivity = Value
        End Set
    End Property

    ''' <summary>
    ''' The child property setters replace the reference. Clear, Copy and Equal dereference every
    ''' child, so each must stay non-Nothing.
    ''' </summary>
    Property Tone() As ClassToneData
        Get
            Return (m_Tone)
        End Get
        Set(ByVal Value As ClassToneData)
            m_Tone = Value
        End Set
    End Property

    Property Loudness() As ClassLoudnessData
        Get
            Return (m_Loudness)
        End Get
        Set(ByVal Value As ClassLoudnessData)
            m_Loudness = Value
        End Set
    End Property

    Property Eq() As ClassEqData
        Get
            Return (m_Eq)
        End Get
        Set(ByVal Value As ClassEqData)
            m_Eq = Value
        End Set
    End Property

    Property Filter() As ClassFilterData
        Get
            Return (m_Filter)
        End Get
        Set(ByVal Value As ClassFilterData)
            m_Filter = Value
        End Set
    End Property

    Property Compressor() As ClassCompressorData
        Get
            Return (m_Compressor)
        End Get
        Set(ByVal Value As ClassCompressorData)
            m_Compressor = Value
        End Set
    End Property

    Property Vox() As ClassVoxData
        Get
            Return (m_Vox)
        End Get
        Set(ByVal Value As ClassVoxData)
            m_Vox = Value
        End Set
    End Property

    ''' <summary>メンバクリア</summary>
    Public Sub Clear()
        m_PhantomPower = False
        m_Sensitivity = 0
        m_Tone.Clear()
        m_Loudness.Clear()
        m_Eq.Clear()
        m_Filter.Clear()
        m_Compressor.Clear()
        m_Vox.Clear()
    End Sub

    ''' <summary>メンバコピー</summary>
    ''' <param name="from">コピー元</param>
    Public Sub Copy(ByRef from As ClassD001Data)
        With from
            m_PhantomPower = .PhantomPower
            m_Sensitivity = .Sensitivity
            ' Each child is copied into this object's existing instance, so references taken
            ' earlier through the properties stay attached to this object.
            m_Tone.Copy(.Tone)
            m_Loudness.Copy(.Loudness)
            m_Eq.Copy(.Eq)
            m_Filter.Copy(.Filter)
            m_Compressor.Copy(.Compressor)
            m_Vox.Copy(.Vox)
        End With
    End Sub

    ''' <summary>メンバ比較</summary>
    ''' <param name="op">比較対象</param>
    Public Function Equal(ByRef op As ClassD001Data) As Boolean
        Dim equalFlg As Boolean
        equalFlg = True
        With op
            If (m_PhantomPower <> .PhantomPower Or m_Sensitivity <> .Sensitivity) Then
                equalFlg = False
            End If

            ' Or evaluates every Equal call before combining, so all six children are compared
            ' even after a mismatch; the result is False if any one differs.
            If m_Tone.Equal(.Tone) = False _
              Or m_Loudness.Equal(.Loudness) = False _
              Or m_Eq.Equal(.Eq) = False _
              Or m_Filter.Equal(.Filter) = False _
              Or m_Compressor.Equal(.Compressor) = False _
              Or m_Vox.Equal(.Vox) = False _
            Then

                equalFlg = False
            End If
        End With
        Return equalFlg
    End Function

End Class
#End Region
