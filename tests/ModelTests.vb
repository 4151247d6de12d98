Imports System.Runtime.Serialization.Formatters.Binary

Public Class ModelTests

    ''' <summary>A setting with a module of each kind, as the module setting leaves it.</summary>
    Private Shared Function Setting() As ClassSetData
        Dim s As New ClassSetData
        s.Clear()
        Dim kinds = {enumMODULE.D001, enumMODULE.AN001, enumMODULE.ZP001, enumMODULE.M900,
                     enumMODULE.T001, enumMODULE.C001, enumMODULE.RC001, enumMODULE.NONE}
        For i = 0 To 7
            s.Modules(i) = kinds(i)
        Next
        s.DevelopSlotSetModule()
        s.Remotes(0).Use = enumREMOTEUSE.ZM9001
        s.Remotes(1).Use = enumREMOTEUSE.ZM9002
        s.DevelopRemoteSetModule()
        Return s
    End Function

    Private Shared Function Image(s As ClassSetData) As Byte()
        Using ms As New MemoryStream
            Call New BinaryFormatter().Serialize(ms, s)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Save and open, as FormBase.WriteSetFile and ReadSetFile join CSaveData: names, a crosspoint,
    ''' a scene and a remote of each ZM type come back the same.
    ''' </summary>
    <Fact>
    Public Sub SettingGoesThroughTheDeviceImageAndBack()
        Dim s = Setting()
        For i = 0 To 7
            s.Inputs.Name(i) = "MIC" & i
            s.Outputs.Name(i) = "SPK" & i
        Next
        s.Inputs(0).CrossPoint(2) = True
        s.Inputs(0).CrossPoint.Level(2) = 100
        s.Scenes(5) = "TALK"
        s.Scenes.Item(5)(1).CrossPoint(3) = True
        s.Scenes.Item(5).Output(2).Volume.Level = 90
        s.Rms.RmNum = 4
        For r = 0 To 3
            s.Rms(r).RmType.Type = r
        Next
        With s.Rms(0).RmType.Zm9011
            .SceneNo(0) = 3
            .FactorSelect(1) = 1
            .FactorSelect(2) = 3 : .CoutNo(2) = 1 : .PointContactSw(2) = 1
        End With
        s.Rms(0)(1)(2)(3) = True
        With s.Rms(1).RmType.Zm9012
            .InOutVolumeSelect = 1 : .Volume(2) = True : .AllocVolLed = 2
        End With
        s.Rms(2).RmType.Zm9013.SceneNo(5) = 7
        With s.Rms(3).RmType.Zm9014
            .FactorSelect(1) = 3 : .CoutNo(1) = 2
            .AllocVolSel(4) = -1 : .AllocVolLed = 4
        End With

        ' FormBase.WriteSetFile
        m_SetData = s
        s.AdjustmentData()
        Dim saved As New CSaveData
        Assert.Equal(0, saved.FromSetData(s))
        saved.WriteAdjustment()
        Dim bytes = saved.ToByteArray()
        Dim expected = Image(s)

        ' FormBase.ReadSetFile
        Dim back As New ClassSetData
        m_SetData = back
        back.Clear()
        Dim read As New CSaveData
        Assert.Equal(0, read.FromByteArray(bytes))
        read.ReadAdjustment(False)
        Assert.Equal(0, read.ToSetData(back))
        back.AdjustmentData()

        Assert.Equal("TALK", back.Scenes(5))
        Assert.Equal(expected, Image(back))
    End Sub

    ''' <summary>
    ''' Channels go to the internal unit first, then slot by slot; the rest belong to no module.
    ''' </summary>
    <Fact>
    Public Sub DevelopSlotSetModuleMapsChannelsToSlots()
        Dim s = Setting()
        ' D001 2 + AN001 2 + ZP001 1 + M900 1 inputs
        Assert.Equal({0, 0, 1, 1, 2, 3, 9, 9}, Enumerable.Range(0, 8).Select(Function(i) s.Inputs.SlotNo(i)))
        ' 2 internal outputs, then T001's 2 in slot 4
        Assert.Equal({8, 8, 4, 4, 9, 9, 9, 9}, Enumerable.Range(0, 8).Select(Function(i) s.Outputs.SlotNo(i)))
        ' 4 internal C-ins and C-outs, then C001's 8 in slot 5
        Assert.Equal({8, 8, 8, 8, 5, 5, 5, 5, 5, 5, 5, 5}, Enumerable.Range(0, 12).Select(Function(i) s.Cins.SlotNo(i)))
        Assert.Equal({8, 8, 8, 8, 5, 5, 5, 5, 5, 5, 5, 5}, Enumerable.Range(0, 12).Select(Function(i) s.Couts.SlotNo(i)))
        ' ZM-9001 6, ZM-9002 4
        Assert.Equal({0, 0, 0, 0, 0, 0, 1, 1, 1, 1, 2, 2}, Enumerable.Range(0, 12).Select(Function(i) s.Remotes.ZmCins.SlotNo(i)))
        Assert.True(s.EnabledInputCh(5))
        Assert.False(s.EnabledInputCh(6))
        Assert.True(s.EnabledOutputCh(3))
        Assert.False(s.EnabledOutputCh(4))

        s.Modules(4) = enumMODULE.NONE
        s.DevelopSlotSetModule()
        Assert.Equal(9, s.Outputs.SlotNo(2))
    End Sub

    ''' <summary>Each preset is found with its fixed items; without one the device gets a unity filter.</summary>
    <Fact>
    Public Sub SpEqLookUpsWorkFromTheTable()
        Dim t As New ClassSpEqFixData
        Dim n As Integer = -1
        For sp = 0 To enumSPEAKEREQ.MAX - 1
            Assert.True(t.GetSpEqItemNumber(sp, n))
            Assert.Equal(0, n)
        Next
        Assert.False(t.GetSpEqItemNumber(enumSPEAKEREQ.MAX, n))
        Dim f, g, q As Double
        Assert.False(t.GetSpEqValue(enumSPEAKEREQ.H1, 0, f, g, q))
        Assert.Equal(CInt(enumEQTYPE.THROUGH), t.GetSpEqTYpe(enumSPEAKEREQ.H1, 0))
        Assert.Equal(EQ_MAX, t.GetPeqItemMax())
        Dim dsp As New ClassSpEqDspData
        t.GetPeqDspData(New ClassEqCoeff, enumSPEAKEREQ.H1, 0, dsp)
        Assert.Equal(BitConverter.GetBytes(1 << 23), dsp.b0)
        Assert.Equal(New Byte(3) {}, dsp.a1)
    End Sub

    ''' <summary>
    ''' An RC-001 remote's record is 82 bytes: 8 switches of a factor and 8 detail bytes, then the
    ''' volume select, 8 allocations and the LED; the module block stays 3200 bytes.
    ''' </summary>
    <Fact>
    Public Sub Rc001RemoteRecordLayout()
        m_SetData = Setting()
        Dim rm = m_SetData.Rms(0)
        rm.RmType.Type = enumRmTypeItem.ZM_9012
        rm.RmType.Zm9012.InOutVolumeSelect = 1
        rm.RmType.Zm9012.Volume(2) = True
        rm.RmType.Zm9012.AllocVolLed = 2
        Dim rec As New CRC001RMInput
        rec.FromSetData(rm, 0, m_SetData.Events)
        Dim b = rec.ToByteArray()
        Assert.Equal(82, b.Length)
        Assert.Equal({1, 0, 0, 1, 0, 0, 0, 0, 0, 2}, b.Skip(72).Select(Function(x) CInt(x)))

        rm.RmType.Type = enumRmTypeItem.ZM_9011
        rm.RmType.Zm9011.FactorSelect(1) = 1
        rm(1)(2)(3) = True
        rec = New CRC001RMInput
        rec.FromSetData(rm, 0, m_SetData.Events)
        b = rec.ToByteArray()
        Assert.Equal(FACTOR_CROSS_POINT_CHANGE, CInt(b(9)))
        Assert.Equal(&H8, CInt(b(9 + 1 + 2)))
        Assert.Equal(FACTOR_NONE, CInt(b(4 * 9)))

        Dim m As New CRC001 With {.SlotNo = 7}
        m.FromSetData(m_SetData)
        Assert.Equal(CInt(m.Size), m.ToByteArray().Length)
    End Sub

End Class
