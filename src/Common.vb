''' <summary>
''' Serializable settings containers for eight outputs, eight inputs, shared paging settings and key
''' locks. Every class follows one pattern: Clear sets defaults, Copy copies values into this
''' instance's existing child objects, and Equal compares field by field, with each level calling
''' the same method on the objects it holds. The output and input collections keep eight entries in
''' parallel arrays indexed 0 to 7, and their indexed properties check bounds. New only creates the
''' child objects, so Clear must run after construction to get names, slots and defaults.
''' </summary>
<Serializable()> Public Class ClassOutputsData
    ''' <summary>
    ''' Each array has bounds 0 to 7, so each holds eight outputs, and entry i of every array
    ''' describes the same output.
    ''' </summary>
    Private m_SlotNo(7) As Integer
    Private m_Name(7) As String
    Private m_Item(7) As ClassOutputData
    Private m_StereoLink(7) As Boolean

    ''' <summary>
    ''' When idx is outside 0 to 7, the getter falls through and returns 0, and the setter ignores
    ''' the value. The setter checks m_Item's bounds, which match m_SlotNo's because both are
    ''' declared with upper bound 7.
    ''' </summary>
    Public Property SlotNo(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_SlotNo) And idx <= UBound(m_SlotNo) Then
                Return m_SlotNo(idx)
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                m_SlotNo(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>The slot (panel) that owns output idx: the same as SlotNo.</summary>
    Public ReadOnly Property [Module](ByVal idx As Integer) As Integer
        Get
            Return SlotNo(idx)
        End Get
    End Property
    ''' <summary>
    ''' When idx is out of range, the getter returns Nothing and the setter does nothing.
    ''' </summary>
    Public Property Name(ByVal idx As Integer) As String
        Get
            If idx >= LBound(m_Name) And idx <= UBound(m_Name) Then
                Return m_Name(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As String)
            If idx >= LBound(m_Name) And idx <= UBound(m_Name) Then
                m_Name(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Default property, so outputs(i) reads an item directly. The setter stores the caller's
    ''' object reference, so later changes through either reference affect both, whereas Copy writes
    ''' values into the object already held.
    ''' </summary>
    Default Public Property Item(ByVal idx As Integer) As ClassOutputData
        Get
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                Return m_Item(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassOutputData)
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                m_Item(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Out of range, the Nothing return becomes False for a Boolean.
    ''' </summary>
    Public Property StereoLink(ByVal idx As Integer) As Boolean
        Get
            If idx >= LBound(m_StereoLink) And idx <= UBound(m_StereoLink) Then
                Return m_StereoLink(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As Boolean)
            If idx >= LBound(m_StereoLink) And idx <= UBound(m_StereoLink) Then
                m_StereoLink(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Only the eight child objects are created here. Names stay Nothing and slots stay 0 until
    ''' Clear is called.
    ''' </summary>
    Sub New()
        Dim i As Integer

        For i = LBound(m_Item) To UBound(m_Item)
            m_Item(i) = New ClassOutputData
        Next i
    End Sub
    Public Sub Clear()
        Dim i As Integer

        For i = LBound(m_Item) To UBound(m_Item)
            ' Outputs 0 and 1 get slot 8 and outputs 2 to 7 get slot 9, so i = 1 gives 8 and i = 2
            ' gives 9.
            If i <= 1 Then
                m_SlotNo(i) = 8
            Else
                m_SlotNo(i) = 9
            End If
            m_StereoLink(i) = False
            ' Clear(i) resets only the name and the child settings, which is why slot and link are
            ' set in this loop first.
            Clear(i)
        Next i
    End Sub

    ''' <summary>
    ''' Resets one output's name and settings but keeps its SlotNo and StereoLink. The name comes
    ''' from idx + 1, so idx 0 gives "OUT1" and idx 7 gives "OUT8". An idx outside 0 to 7 changes
    ''' nothing.
    ''' </summary>
    Public Sub Clear(ByVal idx As Integer)
        If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
            m_Name(idx) = "OUT" & (idx + 1).ToString
            m_Item(idx).Clear()
        End If
    End Sub
    ''' <summary>
    ''' Values go into this instance's own child objects rather than taking from's references, so
    ''' the two collections stay independent afterwards. from must already hold its eight items,
    ''' because each one is passed to the matching item's Copy.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassOutputsData)
        Dim i As Integer

        With from
            For i = LBound(m_Item) To UBound(m_Item)
                m_SlotNo(i) = .SlotNo(i)
                m_Name(i) = .Name(i)
                m_Item(i).Copy(.Item(i))
                m_StereoLink(i) = .StereoLink(i)
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Or evaluates all four tests for an index, and the first index that differs ends the loop
    ''' with False. String = in Visual Basic treats Nothing and "" as equal, so an uncleared name
    ''' matches an empty one.
    ''' </summary>
    Public Function Equal(ByRef op As ClassOutputsData) As Boolean
        Dim i As Integer
        Dim flag As Boolean = True

        With op
            For i = LBound(m_Item) To UBound(m_Item)
                If Not m_SlotNo(i) = .SlotNo(i) Or Not m_Name(i) = .Name(i) _
                    Or Not m_Item(i).Equal(.Item(i)) _
                    Or Not m_StereoLink(i) = .StereoLink(i) Then
                    flag = False
                    Exit For
                End If
            Next i
        End With
        Return flag
    End Function

    ''' <summary>
    ''' Sets SpeakerEq to 0 on all eight outputs and leaves every other setting alone.
    ''' </summary>
    Public Sub ClearSpeakerEq()
        Dim i As Integer

        For i = LBound(m_Item) To UBound(m_Item)
            m_Item(i).SpeakerEq = 0
        Next i
    End Sub
End Class
''' <summary>
''' Settings for one output: an integer SpeakerEq plus seven sub-objects, each created together with
''' the instance.
''' </summary>
<Serializable()> Public Class ClassOutputData
    Private m_SpeakerEq As Integer
    Private m_Volume As New ClassVolumeData
    Private m_Tone As New ClassToneData
    Private m_Loudness As New ClassLoudnessData
    Private m_Eq As New ClassEqData
    Private m_Filter As New ClassFilterData
    Private m_Compressor As New ClassCompressorData
    Private m_Delay As New ClassDelayData

    Public Property SpeakerEq() As Integer
        Get
            Return m_SpeakerEq
        End Get
        Set(ByVal Value As Integer)
            m_SpeakerEq = Value
        End Set
    End Property

    ''' <summary>
    ''' This and the other object setters replace the sub-object reference. Clear, Copy and Equal
    ''' then work on whatever object is held at that time.
    ''' </summary>
    Public Property Volume() As ClassVolumeData
        Get
            Return m_Volume
        End Get
        Set(ByVal Value As ClassVolumeData)
            m_Volume = Value
        End Set
    End Property

    Public Property Tone() As ClassToneData
        Get
            Return m_Tone
        End Get
        Set(ByVal Value As ClassToneData)
            m_Tone = Value
        End Set
    End Property

    Public Property Loudness() As ClassLoudnessData
        Get
            Return m_Loudness
        End Get
        Set(ByVal Value As ClassLoudnessData)
            m_Loudness = Value
        End Set
    End Property

    Public Property Eq() As ClassEqData
        Get
            Return m_Eq
        End Get
        Set(ByVal Value As ClassEqData)
            m_Eq = Value
        End Set
    End Property

    Public Property Filter() As ClassFilterData
        Get
            Return m_Filter
        End Get
        Set(ByVal Value As ClassFilterData)
            m_Filter = Value
        End Set
    End Property

    Public Property Compressor() As ClassCompressorData
        Get
            Return m_Compressor
        End Get
        Set(ByVal Value As ClassCompressorData)
            m_Compressor = Value
        End Set
    End Property

    Public Property Delay() As ClassDelayData
        Get
            Return m_Delay
        End Get
        Set(ByVal Value As ClassDelayData)
            m_Delay = Value
        End Set
    End Property
    ''' <summary>
    ''' Each sub-object resets itself through its own Clear. Volume receives OUTPUT here, while
    ''' ClassInputData passes INPUT to the same volume class.
    ''' </summary>
    Public Sub Clear()
        m_SpeakerEq = 0
        m_Volume.Clear(OUTPUT)
        m_Tone.Clear()
        m_Loudness.Clear()
        m_Eq.Clear()
        m_Filter.Clear()
        m_Compressor.Clear()
        m_Delay.Clear()
    End Sub
    Public Sub Copy(ByRef from As ClassOutputData)
        With from
            ' Reading from's private field works because Visual Basic allows access to private
            ' members of another instance of the same class.
            m_SpeakerEq = .m_SpeakerEq
            m_Volume.Copy(.Volume)
            m_Tone.Copy(.Tone)
            m_Loudness.Copy(.Loudness)
            m_Eq.Copy(.Eq)
            m_Filter.Copy(.Filter)
            m_Compressor.Copy(.Compressor)
            m_Delay.Copy(.Delay)
        End With
    End Sub

    ''' <summary>
    ''' And does not short-circuit, so every sub-object's Equal runs even after a mismatch. The
    ''' result is True only when SpeakerEq and all seven parts match.
    ''' </summary>
    Public Function Equal(ByRef op As ClassOutputData) As Boolean
        With op
            If m_SpeakerEq = .m_SpeakerEq And _
                    m_Volume.Equal(.Volume) And _
                    m_Tone.Equal(.Tone) And _
                    m_Loudness.Equal(.Loudness) And _
                    m_Eq.Equal(.Eq) And _
                    m_Filter.Equal(.Filter) And _
                    m_Compressor.Equal(.Compressor) And _
                    m_Delay.Equal(.Delay) Then
                Return True
            End If
        End With
        Return False
    End Function
End Class
''' <summary>
''' A single loudness on/off flag, which Clear resets to False.
''' </summary>
<Serializable()> Public Class ClassLoudnessData
    Private m_OnOff As Boolean

    Public Property OnOff() As Boolean
        Get
            Return m_OnOff
        End Get
        Set(ByVal Value As Boolean)
            m_OnOff = Value
        End Set
    End Property
    Public Sub Clear()
        m_OnOff = False
    End Sub
    Public Sub Copy(ByRef from As ClassLoudnessData)
        With from
            m_OnOff = .OnOff
        End With
    End Sub
    Public Function Equal(ByRef op As ClassLoudnessData) As Boolean
        With op
            If Not m_OnOff = .OnOff Then
                Return False
            End If
        End With
        Return True
    End Function
End Class

''' <summary>
''' Input collection: the same eight-entry parallel arrays as the outputs, plus five integer
''' settings shared by all inputs.
''' </summary>
<Serializable()> Public Class ClassInputsData
    Private m_SlotNo(7) As Integer
    Private m_Name(7) As String
    Private m_Item(7) As ClassInputData
    Private m_StereoLink(7) As Boolean
    Private m_PriorityLevel As Integer
    Private m_PowerOff As Integer
    Private m_PowerOn As Integer
    Private m_NomAttenuation As Integer
    Private m_VoxReleaseTime As Integer

    ''' <summary>
    ''' An out-of-range idx returns 0 from the getter and is ignored by the setter.
    ''' </summary>
    Public Property SlotNo(ByVal idx As Integer) As Integer
        Get
            If idx >= LBound(m_SlotNo) And idx <= UBound(m_SlotNo) Then
                Return m_SlotNo(idx)
            End If
        End Get
        Set(ByVal Value As Integer)
            If idx >= LBound(m_SlotNo) And idx <= UBound(m_SlotNo) Then
                m_SlotNo(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>The slot (panel) that owns input idx: the same as SlotNo.</summary>
    Public ReadOnly Property [Module](ByVal idx As Integer) As Integer
        Get
            Return SlotNo(idx)
        End Get
    End Property
    Public Property Name(ByVal idx As Integer) As String
        Get
            If idx >= LBound(m_Name) And idx <= UBound(m_Name) Then
                Return m_Name(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As String)
            If idx >= LBound(m_Name) And idx <= UBound(m_Name) Then
                m_Name(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Default property with the same reference-storing setter as the outputs collection.
    ''' </summary>
    Default Public Property Item(ByVal idx As Integer) As ClassInputData
        Get
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                Return m_Item(idx)
            End If
            Return Nothing
        End Get
        Set(ByVal Value As ClassInputData)
            If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then
                m_Item(idx) = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' An out-of-range getter returns False.
    ''' </summary>
    Public Property StereoLink(ByVal idx As Integer) As Boolean
        Get
            If idx >= LBound(m_StereoLink) And idx <= UBound(m_StereoLink) Then
                Return m_StereoLink(idx)
            End If
        End Get
        Set(ByVal Value As Boolean)
            If idx >= LBound(m_StereoLink) And idx <= UBound(m_StereoLink) Then
                m_StereoLink(idx) = Value
            End If
        End Set
    End Property

    Public Property PriorityLevel() As Integer
        Get
            Return m_PriorityLevel
        End Get
        Set(ByVal Value As Integer)
            m_PriorityLevel = Value
        End Set
    End Property

    Public Property PowerOff() As Integer
        Get
            Return m_PowerOff
        End Get
        Set(ByVal Value As Integer)
            m_PowerOff = Value
        End Set
    End Property

    Public Property PowerOn() As Integer
        Get
            Return m_PowerOn
        End Get
        Set(ByVal Value As Integer)
            m_PowerOn = Value
        End Set
    End Property

    Public Property NomAttenuation() As Integer
        Get
            Return m_NomAttenuation
        End Get
        Set(ByVal Value As Integer)
            m_NomAttenuation = Value
        End Set
    End Property

    Public Property VoxReleaseTime() As Integer
        Get
            Return m_VoxReleaseTime
        End Get
        Set(ByVal Value As Integer)
            m_VoxReleaseTime = Value
        End Set
    End Property

    ''' <summary>
    ''' Only creates the eight ClassInputData objects. Names, slots and defaults come from Clear.
    ''' </summary>
    Sub New()
        Dim i As Integer

        For i = LBound(m_Item) To UBound(m_Item)
            m_Item(i) = New ClassInputData
        Next i
    End Sub
    ''' <summary>
    ''' Unlike outputs, every input gets slot 9 here. The five shared settings are then reset to 1,
    ''' 0, 32, 0 and 4, in declaration order.
    ''' </summary>
    Public Sub Clear()
        Dim i As Integer

        For i = LBound(m_Item) To UBound(m_Item)
            m_SlotNo(i) = 9
            m_StereoLink(i) = False
            ' Passes 7 as mdl to each input, and ClassInputData forwards it only to the ducker's
            ' Clear.
            Clear(i, 7)  '2010/06/09
        Next i
        m_PriorityLevel = 1
        m_PowerOff = 0
        m_PowerOn = 32
        m_NomAttenuation = 0
        m_VoxReleaseTime = 4
    End Sub
    ''' <summary>
    ''' Resets one input's name, from "IN1" for idx 0 up to "IN8" for idx 7, and its settings, but
    ''' keeps SlotNo and StereoLink. An out-of-range idx does nothing.
    ''' </summary>
    Public Sub Clear(ByVal idx As Integer, ByVal mdl As Integer)
        If idx >= LBound(m_Item) And idx <= UBound(m_Item) Then

            m_Name(idx) = "IN" & (idx + 1).ToString
            m_Item(idx).Clear(mdl)

        End If
    End Sub

    ''' <summary>
    ''' Copies the eight per-input entries value by value, then the five shared settings.
    ''' </summary>
    Public Sub Copy(ByRef from As ClassInputsData)
        Dim i As Integer

        With from
            For i = LBound(m_Item) To UBound(m_Item)
                m_SlotNo(i) = .SlotNo(i)
                m_Name(i) = .Name(i)
                m_Item(i).Copy(.Item(i))
                m_StereoLink(i) = .StereoLink(i)
            Next i
            m_PriorityLevel = .PriorityLevel
            m_PowerOff = .PowerOff
            m_PowerOn = .PowerOn
            m_NomAttenuation = from.NomAttenuation
            m_VoxReleaseTime = from.VoxReleaseTime
        End With
    End Sub
    ''' <summary>
    ''' The loop stops at the first input that differs, but the shared-settings check still runs
    ''' afterwards. flag only ever changes from True to False, so any single mismatch gives False.
    ''' </summary>
    Public Function Equal(ByRef op As ClassInputsData) As Boolean
        Dim i As Integer
        Dim flag As Boolean = True

        With op
            For i = LBound(m_Item) To UBound(m_Item)
                If Not m_SlotNo(i) = .SlotNo(i) Or Not m_Name(i) = .Name(i) _
                    Or Not m_Item(i).Equal(.Item(i)) _
                    Or Not m_StereoLink(i) = .StereoLink(i) Then
                    flag = False
                    Exit For
                End If
            Next i
            If Not m_PriorityLevel = .PriorityLevel Or Not m_PowerOff = .PowerOff Or Not m_PowerOn = .PowerOn Or Not m_NomAttenuation = .NomAttenuation Or Not m_VoxReleaseTime = .VoxReleaseTime Then
                flag = False
            End If
        End With
        Return flag
    End Function


End Class

''' <summary>
''' Settings for one input: seven sub-objects, all created with the instance, so the empty
''' constructor needs no further setup.
''' </summary>
<Serializable()> Public Class ClassInputData

    Private m_Volume As New ClassVolumeData() 'AUDIO
    Private m_D001 As New ClassD001Data
    Private m_An001 As New ClassAn001Data
    Private m_Zp001 As New ClassZp001Data
    Private m_Ducker As New ClassDuckerData()
    Private m_Nom As New ClassNomData()
    Private m_CrossPoint As New ClassCrossPointData() 'AUDIO

    Public Sub New()

    End Sub

    Public Property Volume() As ClassVolumeData
        Get
            Return m_Volume
        End Get
        Set(value As ClassVolumeData)
            m_Volume = value
        End Set
    End Property

    Public Property D001() As ClassD001Data
        Get
            Return m_D001
        End Get
        Set(ByVal Value As ClassD001Data)
            m_D001 = Value
        End Set
    End Property

    Public Property An001() As ClassAn001Data
        Get
            Return m_An001
        End Get
        Set(ByVal Value As ClassAn001Data)
            m_An001 = Value
        End Set
    End Property
    Public Property Zp001() As ClassZp001Data
        Get
            Return m_Zp001
        End Get
        Set(ByVal Value As ClassZp001Data)
            m_Zp001 = Value
        End Set
    End Property

    Public Property Ducker() As ClassDuckerData 'AUDIO
        Get
            Return m_Ducker
        End Get
        Set(value As ClassDuckerData)
            m_Ducker = value
        End Set
    End Property

    Public Property Nom() As ClassNomData         'AUDIO
        Get
            Return m_Nom
        End Get
        Set(value As ClassNomData)
            m_Nom = value
        End Set
    End Property

    Public Property CrossPoint() As ClassCrossPointData
        Get
            Return m_CrossPoint
        End Get
        Set(value As ClassCrossPointData)
            m_CrossPoint = value
        End Set
    End Property

    ''' <summary>
    ''' mdl is used only by the ducker. Volume is cleared with INPUT, the counterpart of OUTPUT in
    ''' ClassOutputData.
    ''' </summary>
    Public Sub Clear(ByVal mdl As Integer)

        m_Volume.Clear(INPUT)
        m_D001.Clear()
        m_An001.Clear()
        m_Zp001.Clear()
        m_Ducker.Clear(mdl)
        m_Nom.Clear()
        m_CrossPoint.Clear()

    End Sub

    Public Sub Copy(ByRef from As ClassInputData)
        With from
            m_Volume.Copy(.Volume)
            m_D001.Copy(.D001)
            m_An001.Copy(.An001)
            m_Zp001.Copy(.Zp001)
            m_Ducker.Copy(.Ducker)
            m_Nom.Copy(.Nom)
            m_CrossPoint.Copy(.CrossPoint)
        End With
    End Sub

    ''' <summary>
    ''' Or evaluates every comparison, so all seven sub-objects' Equal methods run before the result
    ''' is known.
    ''' </summary>
    Public Function Equal(ByRef op As ClassInputData) As Boolean
        Dim flag As Boolean = True

        With op
            If Not m_Volume.Equal(.Volume) Or _
                    Not m_D001.Equal(.D001) Or _
                    Not m_An001.Equal(.An001) Or _
                    Not m_Zp001.Equal(.Zp001) Or _
                    Not m_Ducker.Equal(.Ducker) Or _
                    Not m_Nom.Equal(.Nom) Or _
                    Not m_CrossPoint.Equal(.CrossPoint) Then

                flag = False
            End If
        End With
        Return flag
    End Function
End Class

''' <summary>
''' A single on/off flag, reset to False by Clear and compared by Equal.
''' </summary>
<Serializable()> Public Class ClassNomData 'AUDIO
    Private m_OnOff As Boolean

    Public Property OnOff() As Boolean
        Get
            Return m_OnOff
        End Get
        Set(ByVal value As Boolean)
            m_OnOff = value
        End Set
    End Property

    Public Sub Clear()
        m_OnOff = False
    End Sub

    Public Sub Copy(ByRef from As ClassNomData)
        With from
            m_OnOff = .OnOff
        End With
    End Sub

    ''' <summary>
    ''' Despite its name, from is the object being compared. The result is True only when both flags
    ''' match.
    ''' </summary>
    Public Function Equal(ByRef from As ClassNomData) As Boolean
        With from
            If m_OnOff = .OnOff Then Return True
            Return False
        End With
    End Function
End Class

''' <summary>
''' Holds the shared paging settings object, with Clear and Copy passed through to it. There is no
''' Equal method here.
''' </summary>
<Serializable()> Public Class ClassPagingCommonData
    Private m_ZpModulePaging As New ClassZpModulePagingData

    Public Property ZpModulePaging() As ClassZpModulePagingData
        Get
            Return m_ZpModulePaging
        End Get
        Set(ByVal value As ClassZpModulePagingData)
            m_ZpModulePaging = value
        End Set
    End Property

    Public Sub Clear()
        m_ZpModulePaging.Clear()
    End Sub

    Public Sub Copy(ByRef from As ClassPagingCommonData)
        With from
            m_ZpModulePaging.Copy(.ZpModulePaging)
        End With
    End Sub
End Class

''' <summary>
''' Lock flags: one All flag, eight input flags and eight output flags indexed 0 to 7, plus Utility,
''' Power and a password string.
''' </summary>
<Serializable()> Public Class ClassKeylockData
    Private m_All As Boolean
    Private m_Input(7) As Boolean
    Private m_Output(7) As Boolean
    Private m_Utility As Boolean
    Private m_Power As Boolean
    Private m_Password As String

    Public Property All() As Boolean
        Get
            Return m_All
        End Get
        Set(ByVal Value As Boolean)
            m_All = Value
        End Set
    End Property
    ''' <summary>
    ''' Default property, so keylock(i) reads an input flag. An out-of-range getter returns False
    ''' and the setter ignores the value.
    ''' </summary>
    Default Public Property Input(ByVal idx As Integer) As Boolean
        Get
            If idx >= LBound(m_Input) And idx <= UBound(m_Input) Then
                Return m_Input(idx)
            End If
        End Get
        Set(ByVal Value As Boolean)
            If idx >= LBound(m_Input) And idx <= UBound(m_Input) Then
                m_Input(idx) = Value
            End If
        End Set
    End Property
    ''' <summary>
    ''' Forwards to Input, so both names share one array and the same bounds rule.
    ''' </summary>
    Public Property Inputs(ByVal idx As Integer) As Boolean
        Get
            Return Input(idx)
        End Get
        Set(ByVal Value As Boolean)
            Input(idx) = Value
        End Set
    End Property
    Public Property Output(ByVal idx As Integer) As Boolean
        Get
            If idx >= LBound(m_Output) And idx <= UBound(m_Output) Then
                Return m_Output(idx)
            End If
        End Get
        Set(ByVal Value As Boolean)
            If idx >= LBound(m_Output) And idx <= UBound(m_Output) Then
                m_Output(idx) = Value
            End If
        End Set
    End Property
    Public Property Utility() As Boolean
        Get
            Return m_Utility
        End Get
        Set(ByVal Value As Boolean)
            m_Utility = Value
        End Set
    End Property
    Public Property Power() As Boolean
        Get
            Return m_Power
        End Get
        Set(ByVal Value As Boolean)
            m_Power = Value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return m_Password
        End Get
        Set(ByVal Value As String)
            m_Password = Value
        End Set
    End Property
    ''' <summary>
    ''' m_All is set to False first and then copied into every other flag, so all flags end False.
    ''' The password becomes an empty string.
    ''' </summary>
    Public Sub Clear()
        Dim i As Integer

        m_All = False
        For i = LBound(m_Input) To UBound(m_Input)
            m_Input(i) = m_All
        Next i
        For i = LBound(m_Output) To UBound(m_Output)
            m_Output(i) = m_All
        Next i
        m_Utility = m_All
        m_Power = m_All
        m_Password = ""
    End Sub
    Public Sub Copy(ByRef from As ClassKeylockData)
        Dim i As Integer

        With from
            m_All = .All
            For i = LBound(m_Input) To UBound(m_Input)
                m_Input(i) = .Input(i)
            Next i
            For i = LBound(m_Output) To UBound(m_Output)
                m_Output(i) = .Output(i)
            Next i
            m_Utility = .Utility
            m_Power = .Power
        End With
    End Sub
    ''' <summary>
    ''' Checks in a fixed order (All, then inputs, outputs, and Utility with Power) and returns
    ''' False at the first difference found.
    ''' </summary>
    Public Function Equal(ByRef op As ClassKeylockData) As Boolean
        Dim i As Integer
        With op
            If Not m_All = .All Then
                Return False
            End If
            For i = LBound(m_Input) To UBound(m_Input)
                If Not m_Input(i) = .Input(i) Then
                    Return False
                End If
            Next i
            For i = LBound(m_Output) To UBound(m_Output)
                If Not m_Output(i) = .Output(i) Then
                    Return False
                End If
            Next i
            If Not m_Utility = .Utility Or Not m_Power = .Power Then
                Return False
            End If

        End With
        Return True
    End Function
End Class
