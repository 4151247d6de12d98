' Converts the setting data to and from the byte images kept in setting files: a full image of
' nine slot areas, a single-scene image with the same area layout, and a speaker-EQ preset image.
' Every slot area is a 2-byte slot number, then a 2-byte body size, then a body whose size is
' fixed by the module type. Writers reserve and zero each area and then seek to the start of the
' next one, so short bodies end in zero padding. Readers and writers walk the fields in the same
' order, so any change to a Write* routine needs the same change in its Read* counterpart. The
' base-unit area must be read first because its slot table picks the parser for each later slot.
' After a read, the paging events are de-duplicated and their busy-in links are reconciled, partly
' through the shared m_SetData.
Option Explicit On

Imports System.IO

Friend Module ModuleSetFile
    ''' <summary>
    ''' Fixed body size of each slot area in the full image, by module type. WriteMixData reserves
    ''' exactly this many bytes after each 4-byte slot header. SLOT_AREA_SIZE_OTHER gives empty,
    ''' analog-input and unknown slots a body of zero bytes.
    ''' </summary>
    Private Const SLOT_AREA_SIZE_A9000 As Long = 16384
    Private Const SLOT_AREA_SIZE_T001T As Long = 3200
    Private Const SLOT_AREA_SIZE_D001T As Long = 3200
    Private Const SLOT_AREA_SIZE_ZP001T As Long = 512
    Private Const SLOT_AREA_SIZE_C001T As Long = 512
    Private Const SLOT_AREA_SIZE_AN001T As Long = 1024
    Private Const SLOT_AREA_SIZE_RC001 As Long = 3200
    Private Const SLOT_AREA_SIZE_OTHER As Long = 0

    Friend Const STS_OFF As Integer = 0
    Friend Const STS_ON As Integer = 1
    ''' <summary>
    ''' 255 is written into a remote switch's detail when no paging event uses that switch as its
    ''' trigger.
    ''' </summary>
    Private Const STS_NONE As Integer = 255

    Private Const APL_MATRIX As Integer = 0
    Private Const APL_MIXER As Integer = 1

    Private Const POWER_STATE As Integer = 0

    ''' <summary>
    ''' File codes for the module types in the slot table; ChangeModuleR and ChangeModuleW map
    ''' between them and the editor's SLOT_* values. MODULE_ANALOG_IN (16) is also used as the byte
    ''' length of the ROM identifier. MODULE_ZP_001T_NEW (14) is also used as the length of a zero
    ''' fill in C-001T and ZP-001T areas.
    ''' </summary>
    Public Const MODULE_A_9000 As Integer = 0
    Public Const MODULE_T_001T As Integer = 1
    Public Const MODULE_D_001T As Integer = 2
    Public Const MODULE_ZP_001T As Integer = 3
    Public Const MODULE_C_001T As Integer = 4
    Public Const MODULE_AN_001T As Integer = 7
    Public Const MODULE_ZP_001T_NEW As Integer = 14
    Public Const MODULE_RC_001 As Integer = 15
    Public Const MODULE_ANALOG_IN As Integer = 16

    Public Const MODULE_UNKNOWN As Integer = 17

    ''' <summary>
    ''' Analog-module flag byte that WriteAlModule writes for each slot, and the AN-001T on/off byte
    ''' codes: 0 means active and 1 means bypass.
    ''' </summary>
    Private Const ANA_MODULE_NONE As Integer = 0
    Private Const ANA_MODULE_OTHER As Integer = 1
    Private Const AN_ACTIVE As Integer = 0
    Private Const AN_BYPASS As Integer = 1

    ''' <summary>
    ''' Trigger-type byte of a used paging-event record. The two parameter bytes that follow it mean
    ''' different things for each type; ReadMixPagingEvent and WriteMixPagingEvent decode and encode
    ''' them.
    ''' </summary>
    Private Const TRIGGER_NONE As Integer = 0
    Private Const TRIGGER_VOX As Integer = 1
    Private Const TRIGGER_ZP As Integer = 2
    Private Const TRIGGER_CIN As Integer = 3
    Private Const TRIGGER_ZM9001_ZM9002 As Integer = 4
    Private Const TRIGGER_ZM9011_ZM9014 As Integer = 5

    ''' <summary>
    ''' Function byte of each remote-controller switch record. The values are not in enum order:
    ''' paging switch is 2 and cross point is 3.
    ''' </summary>
    Friend Const FACTOR_NONE As Integer = 0
    Friend Const FACTOR_SCENE_CHANGE As Integer = 1
    Friend Const FACTOR_CROSS_POINT_CHANGE As Integer = 3
    Friend Const FACTOR_PAGING_SWITCH As Integer = 2
    Friend Const FACTOR_POINT_CONTACT_SWITCH As Integer = 4

    ''' <summary>
    ''' Each remote switch record is one factor byte followed by this many detail bytes, so 9 bytes
    ''' per switch. NOT_USED (0) marks an unused event input, an unused busy input or a blank
    ''' parameter byte.
    ''' </summary>
    Friend Const RC001_SW_DETAIL_SIZE As Integer = 8
    Private Const NOT_USED As Integer = 0

    ''' <summary>
    ''' Body sizes of each slot area in the single-scene image. C-001T and RC-001 carry no scene
    ''' data, so their scene areas are header only.
    ''' </summary>
    Private Const SLOT_AREA_SCENE_SIZE_A9000 As Long = 321
    Private Const SLOT_AREA_SCENE_SIZE_T001T As Long = 98
    Private Const SLOT_AREA_SCENE_SIZE_D001T As Long = 102
    Private Const SLOT_AREA_SCENE_SIZE_ZP001T As Long = 26
    Private Const SLOT_AREA_SCENE_SIZE_C001T As Long = 0
    Private Const SLOT_AREA_SCENE_SIZE_AN001T As Long = 40
    Private Const SLOT_AREA_SCENE_SIZE_RC001 As Long = 0
    Private Const SLOT_AREA_SCENE_SIZE_OTHER As Long = 0

    ' Status of the readers and writers here; callers test 0 (FormBase.WriteSceneSetFile).
    Private Const NORMAL_END As Integer = RET_WT_OK
    Private Const ABNORMAL_END As Integer = RET_WT_NG

    ' Byte layouts, as the C* classes' ToByteArray write them: channels per module and the
    ' reserved (detail) and boundary (dummy) bytes after each record.
    Private Const DATA_D001T_NOM_ATR_IDX_LAST As Integer = CH_IN_D001_IDX_MAX
    Private Const DATA_AN001T_OUT_CH_IDX_LAST As Integer = CH_IN_AN001_IDX_MAX
    Private Const DATA_T001T_OUT_CH_IDX_LAST As Integer = CH_OUT_T001_IDX_MAX
    ''' <summary>
    ''' The ZP-001T last index is taken from a channel count, hence the -1 that the other *_IDX_MAX
    ''' limits already include.
    ''' </summary>
    Private Const DATA_ZP001T_IN_CH_IDX_LAST As Integer = CH_IN_ZP001_MAX - 1
    Private Const DATA_ZP001T_IN_DETAIL_SIZE As Integer = 4
    Private Const DATA_ZP001T_IN_DUMMY_SIZE As Integer = 1
    Private Const DATA_C001T_CIN_CH_IDX_LAST As Integer = CTRL_IN_C001_IDX_MAX
    Private Const DATA_C001T_CIN_DETAIL_SIZE As Integer = 9
    Private Const DATA_C001T_CIN_DUMMY_SIZE As Integer = 1
    Private Const DATA_C001T_COUT_CH_IDX_LAST As Integer = CTRL_OUT_C001_IDX_MAX
    Private Const DATA_C001T_COUT_DETAIL_SIZE As Integer = 12
    Private Const DATA_C001T_COUT_DUMMY_SIZE As Integer = 1
    Private Const DATA_AN001_SLOT_NO_MIN As Integer = 0
    Private Const DATA_AN001_SLOT_NO_MAX As Integer = ANC_IDX_MAX
    Private Const SLOT_NO_MIN As Integer = 1
    Private Const SLOT_NO_MAX As Integer = SLOT_MAX
    Private Const DATA_EACH_MAX As Integer = CH_OUT_IDX_MAX
    Private Const NAME_BYTES_MAX As Integer = NAME_MAX
    Private Const NAME_INPUT_NO_MAX As Integer = NAME_MAX
    Private Const NAME_OUTPUT_NO_MAX As Integer = NAME_MAX
    Private Const NAME_SCENE_NO_MAX As Integer = NAME_MAX
    Private Const PEQ_BLOCK_NO_MAX As Integer = EQ_IDX_MAX
    Private Const PAGING_EVENT_NO_MAX As Integer = EVENT_IDX_MAX
    Private Const PAGING_ZONE_NO_MAX As Integer = ZONE_IDX_MAX
    Private Const CIN_NO_MAX As Integer = CTRL_IN_IDX_MAX
    Private Const COUT_NO_MAX As Integer = CTRL_OUT_IDX_MAX
    ''' <summary>
    ''' Indexes 0, 2, 4 and 6 are the first channel of each stereo pair, and they are the only ones
    ''' WriteMixStLink stores.
    ''' </summary>
    Private Const CH_IDX_MIN As Integer = 0
    Private Const CH_IDX_3 As Integer = 2
    Private Const CH_IDX_5 As Integer = 4
    Private Const CH_IDX_7 As Integer = 6
    Private Const CH_IDX_MAX As Integer = CH_IN_IDX_MAX
    ' The channel-on byte the C* classes always write as 1, and the all-flags bytes of the lock.
    Private Const INPUT_GAIN_MUTE As Integer = STS_ON
    Private Const OUTPUT_GAIN_MUTE As Integer = STS_ON
    Private Const OUTPUT_ALL_GROUP As Byte = STS_ON
    Private Const OUTPUT_ALL_OFF As Byte = STS_OFF
    ' C-out use whose selection is a scene number (CCtrlOutput).
    Private Const COUT_USE_POINT_CONTACT As Integer = 2

    ' Editor trigger numbers (enumTRIGGER) and the 12 sync outputs of an event.
    Private Const CIN_TRIGGER As Integer = CTRL_OUT_MAX
    Private Const CIN_TRIGGER_NONE As Integer = enumTRIGGER.NONE
    Private Const CIN_TRIGGER_VOX As Integer = enumTRIGGER.VOX
    Private Const CIN_TRIGGER_ZP_ON As Integer = enumTRIGGER.ZP_MANUAL
    Private Const CIN_TRIGGER_ZP_OFF As Integer = enumTRIGGER.ZP_AUTO
    Private Const CIN_TRIGGER_ZP_BZ_ON As Integer = enumTRIGGER.ZP_GROUP1
    Private Const CIN_TRIGGER_CIN_A As Integer = enumTRIGGER.CIN1
    Private Const CIN_TRIGGER_ZM_A_BUSY_IN_A As Integer = enumTRIGGER.ZMIN1
    Private Const CIN_TRIGGER_RM_SW_D_1_S1 As Integer = enumTRIGGER.RM1SW1

    ' Switch/channel byte pairs: editor "off" values and their file codes.
    Private Const SYNCOUT_SW_OFF As Integer = STS_OFF
    Private Const SYNCOUT_SW_ON As Integer = STS_ON
    Private Const SYNCOUT_CH_OFF As Integer = 0
    Private Const SYNCOUT_PRM_NONE As Integer = enumSYNCOUT.OFF
    Private Const DELAYTIME_SW_OFF As Integer = enumDELAYTIME.OFF

    ' Remote controllers (RC001) and ZM-9001/9002 remotes.
    Private Const RM_SW_SELECTION_SINGLE_OFF As Integer = 0
    Private Const RM_SW_SELECTION_SINGLE_ON As Integer = 1
    Private Const SWITCH_SELECTION_SYSTEM_SINGLE_ON As Integer = enumRmSelectionSystemItem.ALTERNATIVE
    Private Const SWITCH_SELECTION_SYSTEM_NONE As Integer = enumRmSelectionSystemItem.SIMULTANEOUS
    ''' <summary>
    ''' Single-bit masks 1 to 128. In a cross-point detail byte, byte j is row j and mask k tests
    ''' column k.
    ''' </summary>
    Private Const CROSS_POINT_SWITCH_IN_1 As Byte = &H1
    Private Const CROSS_POINT_SWITCH_IN_2 As Byte = &H2
    Private Const CROSS_POINT_SWITCH_IN_3 As Byte = &H4
    Private Const CROSS_POINT_SWITCH_IN_4 As Byte = &H8
    Private Const CROSS_POINT_SWITCH_IN_5 As Byte = &H10
    Private Const CROSS_POINT_SWITCH_IN_6 As Byte = &H20
    Private Const CROSS_POINT_SWITCH_IN_7 As Byte = &H40
    Private Const CROSS_POINT_SWITCH_IN_8 As Byte = &H80
    ''' <summary>
    ''' Positions inside the 8 detail bytes of a remote switch. Byte 0 holds a scene number, a
    ''' control-output number or an event index; byte 1 holds the point-contact switch value.
    ''' </summary>
    Private Const DATA_RM_SW_NONE_SCENE_IDX As Integer = 0
    Private Const DATA_ZM9011_SW_SCENE_IDX As Integer = 0
    Private Const DATA_ZM9011_SW_CH_IDX As Integer = 0
    Private Const DATA_ZM9011_SW_POINT_IDX As Integer = 1
    Private Const DATA_ZM9013_SW_SCENE_IDX As Integer = 0
    Private Const DATA_ZM9013_SW_CH_IDX As Integer = 0
    Private Const DATA_ZM9013_SW_POINT_IDX As Integer = 1
    Private Const DATA_ZM9014_SW_SCENE_IDX As Integer = 0
    Private Const DATA_ZM9014_SW_CH_IDX As Integer = 0
    Private Const DATA_ZM9014_SW_POINT_IDX As Integer = 1
    ''' <summary>
    ''' Per-channel allocation flag written in the volume record of ZM-9012 and ZM-9014 remotes.
    ''' </summary>
    Private Const ZM_9012_ALLOC_OFF As Integer = 0
    Private Const ZM_9012_ALLOC_ON As Integer = 1
    ''' <summary>
    ''' Range of ZM-9001/9002 remote indexes and the last switch index of each type. They are used
    ''' to split a flat busy-in trigger offset into a remote index and a switch index.
    ''' </summary>
    Private Const ZM9001_9002_NO_MIN As Integer = 0
    Private Const ZM9001_9002_NO_MAX As Integer = REMOTE_IDX_MAX
    Private Const ZM_9001_SWITCH_IDX_MAX As Integer = ZM_IN_ZM9001_IDX_MAX
    Private Const ZM_9002_SWITCH_IDX_MAX As Integer = ZM_IN_ZM9002_IDX_MAX

    ' Speaker-EQ preset block (SPEQ_PRESET_AREA_*) and the 4 bytes of each DSP coefficient.
    Private Const CLASS_SPEQ_INDEX_LEN As Long = SPEQ_PRESET_AREA_INDEX_SIZE
    Private Const CLASS_SPEQ_DSP_LEN As Long = SPEQ_PRESET_AREA_DSP_SIZE
    Private Const CLASS_SPEQ_DSP_ALL_LEN As Long = SPEQ_PRESET_AREA_SIZE
    Private Const DATA_PRESET_NAME_LEN As Integer = SPEQ_PRESET_NAME_MAX
    ''' <summary>
    ''' Element range 0 to 3 that WriteSpEqDsp writes for each of the a1, a2, b0, b1 and b2
    ''' coefficient arrays.
    ''' </summary>
    Private Const A1_START As Integer = 0
    Private Const B2_END As Integer = 3

    ''' <summary>
    ''' Parses a full image into sdat and returns NORMAL_END on success. Each area's body is copied
    ''' into its own stream, so a parser that reads fewer or more bytes than the body cannot shift
    ''' the next header. Slot 0 must be the base unit and is parsed first, since it fills the slot
    ''' module table that chooses the parser for slots 1 to 8.
    ''' </summary>
    Public Function ReadMixData(ByRef rdat As Byte(), ByRef sdat As ClassSetData) As Integer
        Dim iSts As Integer
        Dim slotidx, modid, sltareasiz As Long
        Dim brmem As BinaryReader
        Dim brslot As BinaryReader
        Dim readbuf As Byte()

        brmem = New BinaryReader(New MemoryStream(rdat))

        slotidx = 0
        Do
            ' The header value is the slot number WriteMixData wrote: 0 for the base unit and 1 to
            ' 8 for the slots. It is not a module code.
            readbuf = brmem.ReadBytes(2)
            modid = Conv2ByteLong(readbuf)

            readbuf = brmem.ReadBytes(2)
            sltareasiz = Conv2ByteLong(readbuf)
            ' BinaryReader.ReadBytes returns fewer bytes than asked only at the end of rdat, so a
            ' truncated image yields a short body here rather than an exception.
            brslot = New BinaryReader(New MemoryStream(brmem.ReadBytes(CInt(sltareasiz))))

            If slotidx = 0 Then
                If modid = MODULE_A_9000 Then
                    iSts = ReadMixA9000VerControl(CInt(modid), brslot, sdat)
                Else
                    ' Any other header in the first area is rejected, and -1 becomes the status.
                    iSts = -1
                End If
                If iSts = ABNORMAL_END Then
                    Exit Do
                End If
            ElseIf modid > 0 And modid <= 8 Then
                ' sdat(i) is the module type read from the base unit's slot table. A slot whose
                ' type has no case here, such as an empty or analog-input slot, keeps the previous
                ' status, so its area is skipped and the loop goes on.
                Select Case sdat(CInt(modid - 1))
                    Case SLOT_D001T
                        iSts = ReadMixD001t(CInt(modid), brslot, sdat)
                    Case SLOT_AN001T
                        iSts = ReadMixAn001t(CInt(modid), brslot, sdat)
                    Case SLOT_T001T
                        iSts = ReadMixT001t(CInt(modid), brslot, sdat)
                    Case SLOT_C001T
                        iSts = ReadMixC001t(CInt(modid), brslot, sdat)
                    Case SLOT_ZP001T
                        iSts = ReadMixZp001t(CInt(modid), brslot, sdat)
                    Case SLOT_RC001
                        iSts = ReadMixRc001(CInt(modid), brslot, sdat)
                End Select
            Else
                ' A slot number outside 1 to 8 ends the parse with -1 as the status.
                iSts = -1
            End If

            If iSts <> NORMAL_END Then
                Exit Do
            End If

            ' There are nine areas in all: the base unit and eight slots.
            slotidx = slotidx + 1
        Loop Until slotidx > 8

        ' The event checks run even after a failed area, on whatever was read so far. Both checks
        ' report NORMAL_END, and SetBusyIn works on m_SetData.
        If CheckPagingVox(sdat) <> NORMAL_END Then iSts = ABNORMAL_END
        If CheckBusyIn(sdat) <> NORMAL_END Then iSts = ABNORMAL_END
        SetBusyIn()

        brmem.Close()

        Return (iSts)
    End Function

    ''' <summary>
    ''' Builds the full image in wdat from sdat and returns the status of the last area writer that
    ''' ran. The buffer holds the base area plus every slot area, each with its 4-byte header.
    ''' Example: a D-001T in slot 1 and all other slots empty gives 16384+4 + 3200+4 + 7*(0+4) =
    ''' 19620 bytes.
    ''' </summary>
    Public Function WriteMixData(ByRef wdat As Byte(), ByRef sdat As ClassSetData) As Integer
        Dim rc, iSlotSetMdl As Integer
        Dim modid, sltareasiz, slttotalareasiz, sltidx As Long
        Dim bwmem As BinaryWriter
        Dim numbuf(1) As Byte
        Dim datbuf(1) As Byte

        rc = NORMAL_END

        'A9000部のサイズを加算
        slttotalareasiz = GetSlotAreaSize(SLOT_A9000) + 4
        'D-001T/AN-001Tのサイズを加算
        For modid = 0 To 7
            ' sdat(i) is the module type in slot i+1, so the size matches the SlotSetModule value
            ' the loop below writes for the same slot.
            slttotalareasiz = slttotalareasiz + GetSlotAreaSize(sdat(CInt(modid))) + 4
        Next

        ReDim wdat(slttotalareasiz - 1)
        Array.Clear(wdat, 0, CInt(slttotalareasiz))

        ' The stream writes straight into the zeroed wdat array and cannot grow past it, so each
        ' body writer must stay within its area size.
        bwmem = New BinaryWriter(New MemoryStream(wdat))

        'スロットのサイズは先に取得してそのエリアをベースに書き込む
        sltidx = 0
        For modid = 0 To 8 Step 1
            If modid = 0 Then
                sltareasiz = GetSlotAreaSize(SLOT_A9000)
                ' The header's first field is the slot number, 0 here, which ReadMixData checks
                ' against MODULE_A_9000.
                ConvLong2Byte(modid, numbuf)
                bwmem.Write(numbuf)
                ConvLong2Byte(sltareasiz, datbuf)
                bwmem.Write(datbuf)

                rc = WriteMixA9000VerControl(MODULE_A_9000, bwmem, sdat)
            Else
                ' The size written into this header is exactly what the reader cuts out as the
                ' body, so it must come from the same GetSlotAreaSize call that sized the buffer.
                iSlotSetMdl = sdat.SlotSetModule(CInt(modid - 1))
                sltareasiz = GetSlotAreaSize(iSlotSetMdl)
                ConvLong2Byte(modid, numbuf)
                bwmem.Write(numbuf)
                ConvLong2Byte(sltareasiz, datbuf)
                bwmem.Write(datbuf)

                Select Case iSlotSetMdl
                    Case SLOT_D001T
                        rc = WriteMixD001t(CInt(modid), bwmem, sdat)
                    Case SLOT_AN001T
                        rc = WriteMixAn001t(CInt(modid), bwmem, sdat)
                    Case SLOT_T001T
                        rc = WriteMixT001t(CInt(modid), bwmem, sdat)
                    Case SLOT_C001T
                        rc = WriteMixC001t(CInt(modid), bwmem, sdat)
                    Case SLOT_ZP001T
                        rc = WriteMixZp001t(CInt(modid), bwmem, sdat)
                    Case SLOT_RC001
                        rc = WriteMixRc001(CInt(modid), bwmem, sdat)
                    ' Empty and analog-input slots write only their header, since their area size
                    ' is 0.
                    Case Else
                End Select
            End If

            ' The next area's start comes from the running total of area sizes, not from where the
            ' body writer stopped. This is what pads short bodies with the zeros left by
            ' Array.Clear.
            sltidx = sltareasiz + 4 + sltidx
            bwmem.Seek(CInt(sltidx), SeekOrigin.Begin)
        Next

        bwmem.Close()

        Return (rc)
    End Function

    ''' <summary>
    ''' Builds the single-scene image for scene sceneNo (1-based). It uses WriteMixData's area
    ''' layout but the per-module scene sizes. With all slots empty the image is 321+4 + 8*(0+4) =
    ''' 357 bytes.
    ''' </summary>
    Public Function WriteMixSceneData(ByVal sceneNo As Integer, ByRef wdat As Byte(), ByRef sdat As ClassSetData) As Integer
        Dim rc, iSlotSetMdl As Integer
        Dim modid, sltareasiz, slttotalareasiz, sltidx As Long
        Dim bwmem As BinaryWriter
        Dim numbuf(1) As Byte
        Dim datbuf(1) As Byte

        rc = NORMAL_END

        'A9000部のサイズを加算
        slttotalareasiz = GetSlotSceneAreaSize(SLOT_A9000) + 4
        'D-001T/AN-001Tのサイズを加算
        For modid = 0 To 7
            slttotalareasiz = slttotalareasiz + GetSlotSceneAreaSize(sdat(CInt(modid))) + 4
        Next

        ReDim wdat(slttotalareasiz - 1)
        Array.Clear(wdat, 0, CInt(slttotalareasiz))

        bwmem = New BinaryWriter(New MemoryStream(wdat))

        'スロットのサイズは先に取得してそのエリアをベースに書き込む
        sltidx = 0
        For modid = 0 To 8 Step 1
            If modid = 0 Then
                sltareasiz = GetSlotSceneAreaSize(SLOT_A9000)
                ConvLong2Byte(modid, numbuf)
                bwmem.Write(numbuf)
                ConvLong2Byte(sltareasiz, datbuf)
                bwmem.Write(datbuf)

                rc = WriteMixA9000Scene(MODULE_A_9000, sceneNo, bwmem, sdat)
            Else
                iSlotSetMdl = sdat.SlotSetModule(CInt(modid - 1))
                sltareasiz = GetSlotSceneAreaSize(iSlotSetMdl)
                ConvLong2Byte(modid, numbuf)
                bwmem.Write(numbuf)
                ConvLong2Byte(sltareasiz, datbuf)
                bwmem.Write(datbuf)

                Select Case iSlotSetMdl
                    Case SLOT_D001T
                        rc = WriteMixD001tScene(CInt(modid), sceneNo, bwmem, sdat)
                    Case SLOT_AN001T
                        rc = WriteMixAn001tScene(CInt(modid), sceneNo, bwmem, sdat)
                    Case SLOT_T001T
                        rc = WriteMixT001tScene(CInt(modid), sceneNo, bwmem, sdat)
                    ' C-001T and RC-001 have zero-byte scene areas, so only their header was
                    ' written.
                    Case SLOT_C001T
                    Case SLOT_ZP001T
                        rc = WriteMixZp001tScene(CInt(modid), sceneNo, bwmem, sdat)
                    Case SLOT_RC001
                    Case Else
                End Select
            End If

            sltidx = sltareasiz + 4 + sltidx
            bwmem.Seek(CInt(sltidx), SeekOrigin.Begin)
        Next

        bwmem.Close()

        Return (rc)
    End Function

    ''' <summary>
    ''' Builds the speaker-EQ preset image: one block of CLASS_SPEQ_DSP_ALL_LEN bytes for each
    ''' preset listed by GetSpEqNumber. Each block holds the index part, the DSP coefficients, a
    ''' 2-byte checksum over those two parts, and zero padding. The preset count is passed back
    ''' through spEqPresetNum.
    ''' </summary>
    Public Function WriteSpeakerEqData(ByRef wdat As Byte(), ByRef spEqPresetNum As Integer) As Integer
        Dim rc As Integer
        Dim bwmem As BinaryWriter
        Dim datbuf(1) As Byte
        Dim wrtsiz As Long
        Dim chkptr As Long
        Dim spEqpnt As Integer
        Dim fixItemMax As Integer
        Dim i As Long
        Dim ptr As Long
        Dim spEqIdx(9) As Integer

        rc = NORMAL_END

        ' spEqIdx receives the preset numbers in order, and its ten entries bound how many presets
        ' can be listed.
        spEqPresetNum = GetSpEqNumber(spEqIdx)
        If spEqPresetNum = 0 Then
            ' With no presets, 2 is returned and wdat is left as it was passed in.
            Return 2
        End If

        wrtsiz = CLASS_SPEQ_DSP_ALL_LEN * spEqPresetNum

        ReDim wdat(wrtsiz - 1)
        Array.Clear(wdat, 0, CInt(wrtsiz))

        bwmem = New BinaryWriter(New MemoryStream(wdat))

        ptr = 0
        For i = 0 To spEqPresetNum - 1
            ' chkptr is the start of preset i's block. Example: for i = 2 it is 2 *
            ' CLASS_SPEQ_DSP_ALL_LEN.
            chkptr = CLASS_SPEQ_DSP_ALL_LEN * i
            spEqpnt = spEqIdx(CInt(i))
            ' isSpEqFixData gives the preset's number of fixed EQ items. That number sets how many
            ' flag bytes the index part gets and how many coefficient sets the DSP part gets.
            fixItemMax = isSpEqFixData(spEqpnt)

            WriteSpEqIndex(spEqpnt, fixItemMax, bwmem)
            ptr += CLASS_SPEQ_INDEX_LEN
            ' Seeks go to fixed offsets, so the index and DSP parts each take their full reserved
            ' length however much was written.
            bwmem.Seek(CInt(ptr), SeekOrigin.Begin)

            WriteSpEqDsp(spEqpnt, fixItemMax, bwmem)
            ptr += CLASS_SPEQ_DSP_LEN
            bwmem.Seek(CInt(ptr), SeekOrigin.Begin)

            ' The checksum is summed from wdat itself, the array under the stream, so it sees the
            ' bytes just written for this preset. It lands right after the DSP part, where the
            ' stream now stands.
            WriteSpEqCheckSum(wdat, chkptr, bwmem)
            ConvLong2Byte(i, datbuf)

            ' Skips past the checksum and padding so the next preset starts at (i+1) *
            ' CLASS_SPEQ_DSP_ALL_LEN.
            ptr += CLASS_SPEQ_DSP_ALL_LEN - CLASS_SPEQ_INDEX_LEN - CLASS_SPEQ_DSP_LEN
            bwmem.Seek(CInt(ptr), SeekOrigin.Begin)
        Next
        bwmem.Close()

        Return (rc)
    End Function

    ''' <summary>
    ''' Reads the sync-output block that follows the base-unit area when SettingVersion is 1. Only
    ''' the base-unit slot number is accepted.
    ''' </summary>
    Private Function ReadMixA9000_Ver1(ByVal slotno As Integer, ByRef br As BinaryReader, ByRef sdat As ClassEventsData) As Integer
        Dim rc As Integer

        rc = ABNORMAL_END

        If slotno = MODULE_A_9000 Then
            ReadMixSyncOut(br, sdat)
            rc = NORMAL_END
        End If

        Return (rc)
    End Function

    ''' <summary>
    ''' Base-unit area, in the field order of CMainUnit's image up to the paging events; the
    ''' counterpart of WriteMixA9000.
    ''' </summary>
    Private Function ReadMixA9000(ByVal slotno As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData) As Integer
        Dim i, j As Integer
        Dim lastName As String = ""

        If slotno <> MODULE_A_9000 Then
            Return (ABNORMAL_END)
        End If

        ' ReadRomInfo sets SettingVersion from the identifier, and ReadMixA9000VerControl tests it
        ' after this method returns.
        ReadRomInfo(br, sdat, 0)
        ' The slot module types must be known before slots 1 to 8 are parsed, which is why
        ' ReadMixData requires this area to come first.
        ReadModInfo(br, sdat)
        ReadRemoteVol(br, sdat.Remotes(0))
        ReadRemoteVol(br, sdat.Remotes(1))
        ReadProtect(br, sdat.Keylock)
        ReadRs232c(br, sdat.Comm)
        For i = 0 To CH_IN_IDX_MAX
            ReadInName(br, sdat.Inputs.Name(i))
        Next i
        For i = 0 To CH_OUT_IDX_MAX
            ReadOutName(br, sdat.Outputs.Name(i))
        Next i
        ReadVoxTime(br, sdat.Inputs)
        ' ReadAlModule only refines slots that ReadModInfo set to SLOT_ANALOG_IN, so it must
        ' follow ReadModInfo.
        ReadAlModule(br, sdat)
        ' These run only after both module tables have been read, so they see the final slot
        ' types.
        sdat.DevelopSlotSetModule()
        sdat.DevelopRemoteSetModule()
        ReadAncMonitorSetting(br, sdat)
        For i = 0 To CTRL_IN_INT_IDX_MAX
            ReadMixCtrlIn(br, sdat.Cins.Item(i))
        Next i
        For i = 0 To CTRL_OUT_INT_IDX_MAX
            ReadMixCtrlOut(br, sdat.Couts.Item(i))
        Next i
        ReadMixPowerOn(br, sdat.Scenes)
        ReadMixAttenuate(br, sdat.Inputs)
        ReadMixPaging(br, sdat.Paging)
        ReadMixStLink(br, sdat)
        For i = 0 To ZM_IN_IDX_MAX
            ReadMixCtrlIn(br, sdat.Remotes.ZmCins.Item(i))
        Next i

        For i = 0 To SCENE_NO_MAX - 1
            ReadMixSceneName(br, sdat.Scenes(i))
            ReadMixScene(br, sdat.Scenes.Item(i))
        Next i
        ' The last scene holds the current values.
        ReadMixSceneName(br, lastName)
        For j = 0 To PAGING_ZONE_NO_MAX
            ReadMixGroup(br, sdat.Paging.PagingZone(j))
        Next j
        For j = 0 To CH_IN_IDX_MAX
            ReadMixDucker(br, sdat.Inputs.Item(j))
        Next j
        For j = 0 To CH_IN_IDX_MAX
            ReadInCmn(br, sdat.Inputs.Item(j))
        Next j
        For j = 0 To CH_OUT_IDX_MAX
            ReadOutCmn(br, sdat.Outputs.Item(j))
        Next j
        For j = 0 To CH_OUT_INT_IDX_MAX
            ReadOutPrm(br, sdat.Outputs.Item(j))
        Next j

        ' From here on come the paging copy of the settings: the priority rank, the per-input and
        ' per-output paging values, and the paging events.
        ReadMixAplInfo(br, sdat)
        ReadMixPrioRank(br, sdat.Inputs)
        For i = 0 To CH_IN_IDX_MAX
            ReadMixPagingPriority(br, sdat.Pagings, i)
        Next i
        For i = 0 To CH_IN_IDX_MAX
            ReadMixPagingDucker(br, sdat.Inputs.Item(i))
        Next i
        For i = 0 To CH_IN_IDX_MAX
            ReadMixPagingInCmn(br, sdat.Inputs.Item(i))
        Next i
        For i = 0 To CH_OUT_IDX_MAX
            ReadMixPagingOutCmn(br, sdat.Pagings.Outputs.Item(i))
        Next i
        ReadMixPagingZp(br, sdat.Pagings.Common.ZpModulePaging)
        ' Events are read last, since ReadMixPagingEvent may clear ZM control inputs that were
        ' read above.
        ReadMixPagingEvent(br, sdat)

        Return (NORMAL_END)
    End Function

    ''' <summary>
    ''' One stored scene of the base unit after its name: zones, duckers, input and output
    ''' channels, then the two internal outputs' parameters (CScene's image).
    ''' </summary>
    Private Sub ReadMixScene(ByRef br As BinaryReader, ByVal scene As ClassSceneData)
        Dim j As Integer

        For j = 0 To PAGING_ZONE_NO_MAX
            ReadMixGroup(br, scene.PagingZone(j))
        Next j
        For j = 0 To CH_IN_IDX_MAX
            ReadMixDucker(br, scene(j))
        Next j
        For j = 0 To CH_IN_IDX_MAX
            ReadInCmn(br, scene(j))
        Next j
        For j = 0 To CH_OUT_IDX_MAX
            ReadOutCmn(br, scene.Output(j))
        Next j
        For j = 0 To CH_OUT_INT_IDX_MAX
            ReadOutPrm(br, scene.Output(j))
        Next j
    End Sub

    ''' <summary>
    ''' Reads a D-001T area into the input channels that slot slotno maps to, first for every stored
    ''' scene and then for the live inputs. Within each, fields are grouped: gain/phantom for all
    ''' channels, then tone/EQ/filter, then VOX, then NOM, the same order WriteMixD001t uses.
    ''' Example: if the slot's first channel is 4, file channel i lands in channel 4+i.
    ''' </summary>
    Private Function ReadMixD001t(ByVal slotno As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        chidx = sdat.SlotSetInputChIndex(slotno - 1)
        ' Rejects a slot whose mapped first channel lies past INPUT_CH_NO_MAX. Nothing is read
        ' then, and ReadMixData stops on the returned status.
        If (chidx + 1) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        ' Skips the identifier and the two version bytes that WriteRomInfo puts at the start of
        ' every module area.
        ReadRomInfoSkip(br)
        For sceneidx = 0 To SCENE_NO_MAX - 1
            For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
                ReadDAnCmnD001(br, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i

            For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
                ReadInPrm(br, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i

            For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
                ReadMixVox(br, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i

            For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
                ReadMixNom(br, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i
        Next sceneidx

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            ReadDAnCmnD001(br, sdat.Inputs.Item(i + stlidx))
        Next i

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            ReadInPrm(br, sdat.Inputs.Item(i + stlidx))
        Next i

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            ReadMixVox(br, sdat.Inputs.Item(i + stlidx))
        Next i

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            ReadMixNom(br, sdat.Inputs.Item(i + stlidx))
        Next i
        rc = NORMAL_END

        Return (rc)
    End Function

    ''' <summary>
    ''' Reads an AN-001T area. For each scene it reads the gain/phantom pair of every channel, then
    ''' the nine AN parameter bytes of every channel; then it does the same for the live inputs.
    ''' </summary>
    Private Function ReadMixAn001t(ByVal slotno As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        chidx = sdat.SlotSetInputChIndex(slotno - 1)
        If (chidx + 1) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        ReadRomInfoSkip(br)
        For sceneidx = 0 To SCENE_NO_MAX - 1
            For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
                ReadDAnCmnAN001(br, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i

            For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
                ReadAn001tPrm(br, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i
        Next sceneidx

        For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
            ReadDAnCmnAN001(br, sdat.Inputs.Item(i + stlidx))
        Next i

        For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
            ReadAn001tPrm(br, sdat.Inputs.Item(i + stlidx))
        Next i
        rc = NORMAL_END

        Return (rc)
    End Function

    ''' <summary>
    ''' Reads a T-001T area into output channels: each channel's output parameter block for every
    ''' scene, then for the live outputs.
    ''' </summary>
    Private Function ReadMixT001t(ByVal slotno As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        chidx = sdat.SlotSetOutputChIndex(slotno - 1)
        If (chidx + 1) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        ReadRomInfoSkip(br)
        For sceneidx = 0 To SCENE_NO_MAX - 1
            For i = 0 To DATA_T001T_OUT_CH_IDX_LAST
                ReadOutPrm(br, sdat.Scenes.Item(sceneidx).Output(i + stlidx))
            Next i
        Next sceneidx

        For i = 0 To DATA_T001T_OUT_CH_IDX_LAST
            ReadOutPrm(br, sdat.Outputs.Item(i + stlidx))
        Next i
        rc = NORMAL_END

        Return (rc)
    End Function

    ''' <summary>
    ''' Reads a C-001T area into the control inputs and outputs that the slot maps to. Each
    ''' control-input record is 6 bytes plus 9 reserved bytes and 1 boundary byte, 16 in all. Each
    ''' control-output record is 3 plus 12 plus 1, also 16 bytes.
    ''' </summary>
    Private Function ReadMixC001t(ByVal slotno As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim cinidx As Integer
        Dim coutidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        cinidx = sdat.SlotSetCinChIndex(slotno - 1)
        ' Eight consecutive control inputs, and below them eight control outputs, must fit within
        ' CIN_NO_MAX and COUT_NO_MAX.
        If (cinidx + 7) > CIN_NO_MAX Then
            Return (rc)
        End If

        coutidx = sdat.SlotSetCoutChIndex(slotno - 1)
        If (coutidx + 7) > COUT_NO_MAX Then
            Return (rc)
        End If
        ReadRomInfoSkip(br)
        ' Skips the zero fill of MODULE_ZP_001T_NEW bytes that WriteMixC001t writes after the ROM
        ' info.
        ReadSkipData(br, MODULE_ZP_001T_NEW)

        For i = 0 To DATA_C001T_CIN_CH_IDX_LAST
            ReadMixCtrlIn(br, sdat.Cins.Item(i + cinidx))
            ReadSkipData(br, DATA_C001T_CIN_DETAIL_SIZE)
            ReadSkipData(br, DATA_C001T_CIN_DUMMY_SIZE)
        Next i

        For i = 0 To DATA_C001T_COUT_CH_IDX_LAST
            ReadMixCtrlOut(br, sdat.Couts.Item(i + coutidx))
            ReadSkipData(br, DATA_C001T_COUT_DETAIL_SIZE)
            ReadSkipData(br, DATA_C001T_COUT_DUMMY_SIZE)
        Next i

        rc = NORMAL_END

        Return (rc)
    End Function

    ''' <summary>
    ''' Reads a ZP-001T area. After the ROM info and a zero fill comes an 8-byte record per input
    ''' channel (3 parameter bytes, 4 reserved, 1 boundary), first for each scene and then for the
    ''' live inputs.
    ''' </summary>
    Private Function ReadMixZp001t(ByVal slotno As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        ReadRomInfoSkip(br)
        ReadSkipData(br, MODULE_ZP_001T_NEW)

        chidx = sdat.SlotSetInputChIndex(slotno - 1)
        ' Here only the first channel index itself is bounded, not the first index plus one as in
        ' the other input modules.
        If (chidx + 0) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        For sceneidx = 0 To SCENE_NO_MAX - 1
            For i = 0 To DATA_ZP001T_IN_CH_IDX_LAST
                ReadZp001tPrm(br, sdat.Scenes.Item(sceneidx)(i + stlidx))
                ReadSkipData(br, DATA_ZP001T_IN_DETAIL_SIZE)
                ReadSkipData(br, DATA_ZP001T_IN_DUMMY_SIZE)
            Next i
        Next sceneidx

        For i = 0 To DATA_ZP001T_IN_CH_IDX_LAST
            ReadZp001tPrm(br, sdat.Inputs.Item(i + stlidx))
            ReadSkipData(br, DATA_ZP001T_IN_DETAIL_SIZE)
            ReadSkipData(br, DATA_ZP001T_IN_DUMMY_SIZE)
        Next i

        rc = NORMAL_END

        Return (rc)
    End Function

    ''' <summary>
    ''' Reads an RC-001 area: a 3-byte entry (type, address, selection system) for each remote
    ''' position, then each position's switch and volume records. A type of 0 marks an empty
    ''' position. Present remotes are packed to the front of sdat.Rms and counted into RmNum.
    ''' </summary>
    Private Function ReadMixRc001(ByVal slotno As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData) As Integer
        Dim result As Boolean = False
        Dim rtn As Integer
        Dim rmNoIdx As Integer
        Dim rmAdr() As Integer
        Dim rmNum As Integer = 0
        Dim rmTypeId(RM_NUM_IDX_MAX) As Integer
        ReDim rmAdr(RM_NUM_IDX_MAX)
        Dim rmSelectionSys(RM_NUM_IDX_MAX) As Integer

        rtn = ABNORMAL_END
        If slotno < 1 Then
            Return (rtn)
        End If

        ReadRomInfoSkip(br)
        For rmNoIdx = 0 To RM_NUM_IDX_MAX
            rmTypeId(rmNoIdx) = br.ReadByte
            rmAdr(rmNoIdx) = br.ReadByte()
            rmSelectionSys(rmNoIdx) = br.ReadByte()
        Next rmNoIdx

        result = ReadMixRmCmn(rmTypeId, rmAdr, rmSelectionSys, sdat.Rms)
        For rmNoIdx = 0 To RM_NUM_IDX_MAX
            If rmTypeId(rmNoIdx) <> 0 Then
                rmNum += 1
            End If
        Next rmNoIdx

        ' RmNum must be set before ReadMixRmIn, which puts the records of empty positions into the
        ' entries after the first RmNum.
        sdat.Rms.RmNum = rmNum
        ReadMixRmIn(br, rmTypeId, rmAdr, rmSelectionSys, sdat)
        rtn = NORMAL_END
        Return (rtn)

    End Function

    ''' <summary>
    ''' Reads a 6-byte control-input record: use, two selection bytes, volume step, and a
    ''' sync-output switch/channel pair. Which selection byte counts depends on the use. This
    ''' mirrors WriteMixCtrlCIn, which writes uses 1 and BUSY_IN_A, and reserved triggers of unused
    ''' inputs, into the second byte and other uses into the third.
    ''' </summary>
    Private Sub ReadMixCtrlIn(ByRef br As BinaryReader, ByRef sdat As ClassCinData)
        Dim dat, swsel As Byte
        Dim syncoutsw, syncoutch As Integer

        With sdat
            .Use = br.ReadByte
            swsel = br.ReadByte()
            dat = br.ReadByte()

            Select Case .Use
                Case CIN_USE_NONE, 1, 6, 7, CIN_USE_BUSY_IN_A
                    .Selection = swsel
                Case Else
                    .Selection = dat
            End Select

            .VolStep = br.ReadByte
            syncoutsw = br.ReadByte
            syncoutch = br.ReadByte()
            ' A switch byte of 0 maps to SYNCOUT_PRM_NONE; otherwise the channel byte is kept as
            ' the sync output.
            .SyncOut = ChangeSyncOutR(syncoutsw, syncoutch)
        End With
    End Sub

    ''' <summary>
    ''' Reads a 3-byte control-output record. For point-contact use the selection is in the second
    ''' byte; for any other use it is in the third.
    ''' </summary>
    Private Sub ReadMixCtrlOut(ByRef br As BinaryReader, ByRef sdat As ClassCoutData)
        Dim swsel, dat As Byte

        With sdat
            .Use = br.ReadByte
            swsel = br.ReadByte()
            dat = br.ReadByte()
            If .Use = COUT_USE_POINT_CONTACT Then
                .Selection = swsel
            Else
                .Selection = dat
            End If
        End With
    End Sub

    Private Sub ReadMixPowerOn(ByRef br As BinaryReader, ByRef sdat As ClassScenesData)
        With sdat
            .PowerOn = br.ReadByte
        End With
    End Sub

    Private Sub ReadMixAttenuate(ByRef br As BinaryReader, ByRef sdat As ClassInputsData)
        With sdat
            .NomAttenuation = br.ReadByte
        End With
    End Sub

    ''' <summary>
    ''' Byte order: on/off, input, trigger, one byte per paging zone, sync switch and channel,
    ''' disable flag, then one byte per output. WriteMixPaging writes the same order, with each
    ''' Boolean as a single byte.
    ''' </summary>
    Private Sub ReadMixPaging(ByRef br As BinaryReader, ByRef sdat As ClassPagingData)
        Dim i As Integer
        Dim syncoutsw, syncoutch As Integer

        With sdat
            .OnOff = CBool(br.ReadByte)
            .Input = br.ReadByte
            .Trigger = br.ReadByte
            For i = 0 To PAGING_ZONE_NO_MAX
                sdat(i) = br.ReadByte
            Next i
            syncoutsw = br.ReadByte
            syncoutch = br.ReadByte
            .SyncOut = ChangeSyncOutR(syncoutsw, syncoutch)
            .Disable = CBool(br.ReadByte)
            For i = 0 To OUTPUT_CH_NO_MAX
                .Output(i) = br.ReadByte
            Next i
        End With

    End Sub

    ''' <summary>
    ''' Each byte covers a channel pair: bytes 0-3 are the input pairs and bytes 4-7 the output
    ''' pairs. Both channels of a pair get the same flag, because WriteMixStLink stores only the
    ''' pair's first channel. Example: stlink(1) nonzero links inputs 2 and 3 (0-based).
    ''' </summary>
    Private Sub ReadMixStLink(ByRef br As BinaryReader, ByRef sdat As ClassSetData)
        Dim stlink(7) As Byte
        For i As Integer = 0 To 7
            stlink(i) = br.ReadByte
        Next i

        With sdat
            .Inputs.StereoLink(0) = CBool(stlink(0))
            .Inputs.StereoLink(1) = CBool(stlink(0))
            .Inputs.StereoLink(2) = CBool(stlink(1))
            .Inputs.StereoLink(3) = CBool(stlink(1))
            .Inputs.StereoLink(4) = CBool(stlink(2))
            .Inputs.StereoLink(5) = CBool(stlink(2))
            .Inputs.StereoLink(6) = CBool(stlink(3))
            .Inputs.StereoLink(7) = CBool(stlink(3))
            .Outputs.StereoLink(0) = CBool(stlink(4))
            .Outputs.StereoLink(1) = CBool(stlink(4))
            .Outputs.StereoLink(2) = CBool(stlink(5))
            .Outputs.StereoLink(3) = CBool(stlink(5))
            .Outputs.StereoLink(4) = CBool(stlink(6))
            .Outputs.StereoLink(5) = CBool(stlink(6))
            .Outputs.StereoLink(6) = CBool(stlink(7))
            .Outputs.StereoLink(7) = CBool(stlink(7))
        End With
    End Sub

    ''' <summary>
    ''' A scene name takes NAME_BYTES_MAX bytes, zero-padded, read through ReadStringData.
    ''' </summary>
    Private Sub ReadMixSceneName(ByRef br As BinaryReader, ByRef sdat As String)
        ReadStringData(NAME_BYTES_MAX, br, sdat)
    End Sub

    ''' <summary>
    ''' One byte per member (DATA_EACH_MAX + 1 in all); any nonzero byte reads as True.
    ''' </summary>
    Private Sub ReadMixGroup(ByRef br As BinaryReader, ByRef sdat As ClassPagingZoneData)
        Dim i As Integer

        With sdat
            For i = 0 To DATA_EACH_MAX
                sdat(i) = CBool(br.ReadByte)
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Three bytes: on/off, priority and depth.
    ''' </summary>
    Private Sub ReadMixDucker(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        With sdat
            .Ducker.OnOff = CBool(br.ReadByte)
            .Ducker.Priority = br.ReadByte()
            .Ducker.Depth = br.ReadByte
        End With
    End Sub

    Private Sub ReadMixVox(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        With sdat
            .D001.Vox.OnOff = CBool(br.ReadByte)
            .D001.Vox.Sensitivity = br.ReadByte
        End With
    End Sub

    Private Sub ReadMixNom(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        With sdat
            .Nom.OnOff = CBool(br.ReadByte)
        End With
    End Sub

    ''' <summary>
    ''' Consumes the single byte that WriteMixAplInfo always writes as 0; sdat is left unchanged.
    ''' </summary>
    Private Sub ReadMixAplInfo(ByRef br As BinaryReader, ByRef sdat As ClassSetData)
        Dim randomAssignSt As Byte

        randomAssignSt = br.ReadByte()
    End Sub

    Private Sub ReadMixPrioRank(ByRef br As BinaryReader, ByRef sdat As ClassInputsData)
        With sdat
            .PriorityLevel = br.ReadByte
        End With
    End Sub

    ''' <summary>
    ''' Paging priority of input idx, stored through the default property of the paging set.
    ''' </summary>
    Private Sub ReadMixPagingPriority(ByRef br As BinaryReader, ByRef sdat As ClassPagingsData, ByVal idx As Integer)
        With sdat
            sdat(idx) = br.ReadByte
        End With
    End Sub

    ''' <summary>
    ''' Only the depth byte is kept. Being read later, it replaces the Ducker.Depth that
    ''' ReadMixDucker stored for the same live input.
    ''' </summary>
    Private Sub ReadMixPagingDucker(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        With sdat
            .Ducker.Depth = br.ReadByte
        End With
    End Sub

    ''' <summary>
    ''' Consumes 2 + OUTPUT_CH_NO_MAX + 1 bytes, which WriteMixPagingInCmn fills with zeros; nothing
    ''' is stored.
    ''' </summary>
    Private Sub ReadMixPagingInCmn(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        Dim junkdata, i As Integer

        With sdat
            junkdata = br.ReadByte
            junkdata = br.ReadByte
            For i = 0 To OUTPUT_CH_NO_MAX
                junkdata = br.ReadByte

            Next i
        End With
    End Sub

    ''' <summary>
    ''' Drops the mute byte and keeps the output's paging volume.
    ''' </summary>
    Private Sub ReadMixPagingOutCmn(ByRef br As BinaryReader, ByRef sdat As ClassOutputData)
        Dim junkdata As Byte
        junkdata = br.ReadByte
        With sdat
            .Volume.Level = br.ReadByte
        End With

    End Sub

    Private Sub ReadMixPagingZp(ByRef br As BinaryReader, ByRef sdat As ClassZpModulePagingData)
        With sdat
            .PagingTime = br.ReadByte()
            .PagingMode = br.ReadByte()
        End With
    End Sub

    ''' <summary>
    ''' Reads one record per paging event, turns the file codes into the editor's trigger numbers,
    ''' and then reconciles the busy-in links. Every record has the same length: a used flag, input,
    ''' trigger type, two parameter bytes, one byte per zone, sync on/off and channel, a busy-in
    ''' flag, and a busy-in control input. An unused record (flag 0) resets the event's input, sync
    ''' outputs and busy input.
    ''' </summary>
    Private Sub ReadMixPagingEvent(ByRef br As BinaryReader, ByRef sdat As ClassSetData)
        Dim dat, inidx, on_off, trgtype, thrshld, rmadrsel, i As Integer
        Dim eventidx As Integer
        Dim syncdat As Integer
        Dim zminidx As Integer
        Dim pauseidx As Integer
        Dim busyinput As Integer

        dat = 0
        on_off = 0
        trgtype = 0
        thrshld = 0
        rmadrsel = 0
        busyinput = 0
        syncdat = 0
        inidx = 0
        pauseidx = 0
        zminidx = 0
        eventidx = 0

        For eventidx = 0 To PAGING_EVENT_NO_MAX
            Dim evt As ClassEventData = sdat.Events(eventidx)

            ' 0 marks an unused event, and any other value a used one.
            dat = br.ReadByte
            If dat = 0 Then
                on_off = br.ReadByte
                evt.Input = 0
                ' For an unused event WriteMixPagingEvent writes NOT_USED into this byte.
                evt.Trigger = br.ReadByte
                on_off = br.ReadByte
                on_off = br.ReadByte
                For i = 0 To DATA_EACH_MAX
                    evt(i) = CBool(br.ReadByte)
                Next
                on_off = br.ReadByte
                on_off = br.ReadByte
                For i = 0 To CIN_TRIGGER - 1
                    evt.SyncOut(i) = False
                Next i
                on_off = br.ReadByte
                on_off = br.ReadByte
                evt.BusyInput = 0
            Else
                ' The file input is 0-based, and the event keeps it 1-based so that 0 can mean
                ' unused. Example: a byte of 2 gives Input 3.
                evt.Input = CInt(br.ReadByte() + 1)
                inidx = evt.Input - 1
                trgtype = br.ReadByte
                thrshld = br.ReadByte
                rmadrsel = br.ReadByte

                Select Case trgtype
                    Case TRIGGER_NONE
                        evt.Trigger = CIN_TRIGGER_NONE
                    Case TRIGGER_VOX
                        evt.Trigger = CIN_TRIGGER_VOX
                        ' For VOX the first parameter is the trigger's on flag and the second its
                        ' threshold. When the flag is off, the threshold is set to 5.
                        If thrshld = 1 Then
                            sdat.Pagings.TriggerOnOff(inidx) = True
                            sdat.Pagings.TriggerThreshold(inidx) = rmadrsel
                        Else
                            sdat.Pagings.TriggerOnOff(inidx) = False
                            sdat.Pagings.TriggerThreshold(inidx) = 5
                        End If
                    Case TRIGGER_ZP
                        ' ZP parameters: 0 and 1 choose ZP_MANUAL and ZP_AUTO, and 2 chooses a
                        ' zone group counted from ZP_GROUP1. Example: parameters (2, 3) give
                        ' ZP_GROUP1 + 3.
                        Select Case thrshld
                            Case 0
                                evt.Trigger = CIN_TRIGGER_ZP_ON
                            Case 1
                                evt.Trigger = CIN_TRIGGER_ZP_OFF
                            Case 2
                                evt.Trigger = CIN_TRIGGER_ZP_BZ_ON + rmadrsel
                        End Select
                    Case TRIGGER_CIN
                        ' For a control-input trigger the first parameter is the offset from CIN1.
                        ' Example: 4 gives CIN1 + 4.
                        evt.Trigger = CIN_TRIGGER_CIN_A + thrshld
                    Case TRIGGER_ZM9001_ZM9002
                        ' For remote triggers the two parameters are the remote index and the
                        ' switch index, folded into one trigger number.
                        evt.Trigger = GetZmTriggerNo(thrshld, rmadrsel)
                    Case TRIGGER_ZM9011_ZM9014
                        evt.Trigger = GetRmTriggerNo(thrshld, rmadrsel)
                End Select

                For i = 0 To DATA_EACH_MAX
                    evt(i) = CBool(br.ReadByte)
                Next i

                ' The file carries at most one sync output per event, so all are cleared first and
                ' then the channel byte's index is set when the switch byte is on.
                For i = 0 To CIN_TRIGGER - 1
                    evt.SyncOut(i) = False
                Next i

                on_off = br.ReadByte
                syncdat = br.ReadByte
                If on_off = STS_ON Then
                    evt.SyncOut(syncdat) = True
                End If

                'busyin_onoff
                busyinput = br.ReadByte
                ' Busy-in flag 1: the next byte is the 0-based control input, kept 1-based. Flag
                ' 0: that byte is consumed and the busy input cleared.
                Select Case busyinput
                    Case 0
                        on_off = br.ReadByte
                        evt.BusyInput = NOT_USED
                    Case 1
                        evt.BusyInput = CInt(br.ReadByte() + 1)
                End Select
            End If
            evt = Nothing
        Next

        '先にセットするとコリジョン発生
        For eventidx = 0 To PAGING_EVENT_NO_MAX
            busyinput = m_SetData.Events(eventidx).Trigger
            If (busyinput >= CIN_TRIGGER_ZM_A_BUSY_IN_A) _
            AndAlso (busyinput <= CIN_TRIGGER_RM_SW_D_1_S1 - 1) _
            AndAlso (m_SetData.Events(eventidx).BusyInput <> NOT_USED) Then
                '同一エンジンシーンの設定
                zminidx = m_SetData.Events(eventidx).BusyInput - 1
                m_SetData.ExclusivePagingEventBusyInput(eventidx, zminidx)
            End If
        Next

        'ポーズの設定
        For eventidx = 0 To PAGING_EVENT_NO_MAX
            busyinput = m_SetData.Events(eventidx).Trigger
            If (busyinput >= CIN_TRIGGER_ZM_A_BUSY_IN_A) _
            AndAlso (busyinput <= CIN_TRIGGER_RM_SW_D_1_S1 - 1) _
            AndAlso (m_SetData.Events(eventidx).BusyInput = NOT_USED) Then
                'Pauseの設定
                pauseidx = m_SetData.Events(eventidx).Trigger - CIN_TRIGGER_ZM_A_BUSY_IN_A
                m_SetData.Remotes.ZmCins.Item(pauseidx).Clear()
                m_SetData.Events(eventidx).Clear()
            End If
        Next
    End Sub


    ''' <summary>
    ''' Reads the sync-output block: per event, a flag byte and two bit-field bytes. When the flag
    ''' is set, bits 0-3 of the first field give sync outputs 0-3 and bits 0-7 of the second give
    ''' outputs 4-11. Example: fields 0x05 and 0x01 set outputs 0, 2 and 4. With flag 0, both field
    ''' bytes are still consumed.
    ''' </summary>
    Private Sub ReadMixSyncOut(ByRef br As BinaryReader, ByRef sdat As ClassEventsData)
        Dim swsel, syncdat, i As Integer
        Dim syncdat_wk As Integer
        Dim dat_wk As Integer
        Dim eventidx As Integer

        swsel = 0
        syncdat = 0
        syncdat_wk = 0
        dat_wk = 0
        eventidx = 0

        For eventidx = 0 To PAGING_EVENT_NO_MAX
            With sdat(eventidx)

                syncdat = br.ReadByte
                If syncdat = 0 Then
                    swsel = br.ReadByte
                    swsel = br.ReadByte
                    For i = 0 To CIN_TRIGGER - 1
                        If .SyncOut(i) = True Then
                            Exit For
                        End If
                        .SyncOut(i) = False
                    Next i
                Else
                    For i = 0 To 3
                        If .SyncOut(i) = True Then
                            swsel = i
                            Exit For
                        End If
                    Next i

                    syncdat_wk = br.ReadByte
                    For i = 0 To 3
                        If (syncdat_wk And (2 ^ i)) <> 0 Then
                            .SyncOut(i) = True
                        Else
                            .SyncOut(i) = False
                        End If
                    Next

                    dat_wk = br.ReadByte
                    For i = 0 To 7
                        If (dat_wk And (2 ^ i)) <> 0 Then
                            .SyncOut(i + 4) = True
                        Else
                            .SyncOut(i + 4) = False
                        End If
                    Next
                End If
            End With
        Next eventidx

    End Sub

    ''' <summary>
    ''' Fills sdat from the position table. Present remotes (type not 0) go to entries 0, 1, ... in
    ''' position order, with type minus 1 and address plus 1 as RmId; empty positions follow with
    ''' RM_TYPE_NONE and RmId = position + 1. Example: types (0, 3, 0, ...) put position 1 in entry
    ''' 0 with type 2, and position 0 in entry 1 with RmId 1. The selection system comes from the
    ''' first position only, and the result is True when any remote is present.
    ''' </summary>
    Private Function ReadMixRmCmn(ByVal rmType As Integer(), ByVal rmAdr As Integer(), ByVal selectionSystem As Integer(), _
                                  ByRef sdat As ClassRmsData) As Boolean
        Dim i As Integer
        Dim swIdx As Integer
        Dim result As Boolean

        result = False
        swIdx = 0
        For i = LBound(rmType) To UBound(rmType)
            If rmType(i) <> 0 Then
                sdat(swIdx).RmType.Type = rmType(i) - 1
                sdat(swIdx).RmId = rmAdr(i) + 1
                swIdx += 1
                result = True
            End If
        Next i

        For i = LBound(rmType) To UBound(rmType)
            If rmType(i) = 0 Then
                sdat(swIdx).RmType.Type = RM_TYPE_NONE
                sdat(swIdx).RmId = i + 1
                swIdx += 1
            End If
        Next i

        sdat.SelectionSystem = ChangeRmSwSelectionSystemToDisp(selectionSystem(0))

        Return result
    End Function

    ''' <summary>
    ''' Reads the switch and then the volume record of the remote in entry rmNoIdx, the same order
    ''' WriteMixRmIn writes.
    ''' </summary>
    Friend Sub ReadMixRmIn(ByVal rmNoIdx As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData)
        ReadMixRmSw(rmNoIdx, br, sdat)
        ReadMixRmVolume(rmNoIdx, br, sdat.Rms)
    End Sub

    ''' <summary>
    ''' Reads the position records in file order into the entries ReadMixRmCmn assigned: the n-th
    ''' present position into entry n, and empty positions into the entries from RmNum on. This
    ''' keeps each record with its remote and is the inverse of MakeRmInfoTable's mapping on write.
    ''' </summary>
    Private Sub ReadMixRmIn(ByRef br As BinaryReader, ByVal rmType As Integer(), ByVal rmAdr As Integer(), ByVal selectionSystem As Integer(), ByRef sdat As ClassSetData)
        Dim i As Integer
        Dim swIdx As Integer
        Dim swIdxInvalid As Integer

        swIdx = 0
        swIdxInvalid = sdat.Rms.RmNum
        For i = LBound(rmType) To UBound(rmType)
            If rmType(i) <> 0 Then
                ReadMixRmSw(swIdx, br, sdat)
                ReadMixRmVolume(swIdx, br, sdat.Rms)
                swIdx += 1
            Else
                ReadMixRmSw(swIdxInvalid, br, sdat)
                ReadMixRmVolume(swIdxInvalid, br, sdat.Rms)
                swIdxInvalid += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each of the RM_SW_IDX_MAX + 1 switches has a 9-byte record: a factor byte, always read, then
    ''' 8 detail bytes decoded by factor. Switches beyond the remote type's count, and every switch
    ''' of ZM-9012 or of an empty position, still have their 8 bytes consumed through
    ''' ReadMixRmSwNone, so the stream stays aligned.
    ''' </summary>
    Private Sub ReadMixRmSw(ByVal rmNoIdx As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData)
        Dim swNoIdx As Integer
        Dim factorType As Integer

        With sdat.Rms(rmNoIdx)

            For swNoIdx = 0 To RM_SW_IDX_MAX
                factorType = ReadMixRmSwFactor(rmNoIdx, swNoIdx, br, sdat.Rms)

                If CheckRmSw(rmNoIdx, swNoIdx, sdat.Rms) = False Then
                    ReadMixRmSwNone(rmNoIdx, swNoIdx, br, sdat.Rms)
                Else
                    Select Case factorType
                        Case enumRmFactorSelect.SCENE_CHANGE
                            ReadMixRmSwSceneNo(rmNoIdx, swNoIdx, br, sdat.Rms)
                        Case enumRmFactorSelect.CROSS_POINT_CHANGE
                            ReadMixRmSwCrossPointOnOff(rmNoIdx, swNoIdx, br, sdat.Rms)
                        Case enumRmFactorSelect.PAGING_SWITCH
                            ReadMixRmSwPagingEventNoIdx(rmNoIdx, swNoIdx, br, sdat.Events)
                        Case enumRmFactorSelect.POINT_CONTACT_SWITCH
                            ReadMixRmSwCout(rmNoIdx, swNoIdx, br, sdat.Rms)
                    End Select

                End If
            Next swNoIdx
        End With
    End Sub

    ''' <summary>
    ''' Maps the factor byte to enumRmFactorSelect, treating 0 and unknown codes as scene change,
    ''' and stores the result for the switch when the remote type has that switch. The mapped value
    ''' is returned for the caller's dispatch.
    ''' </summary>
    Private Function ReadMixRmSwFactor(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer _
                             , ByRef br As BinaryReader, ByVal sdat As ClassRmsData) As Integer
        Dim factor As Integer
        Dim factorType As Integer

        factor = br.ReadByte
        Select Case factor
            Case FACTOR_NONE
                factorType = enumRmFactorSelect.SCENE_CHANGE
            Case FACTOR_SCENE_CHANGE
                factorType = enumRmFactorSelect.SCENE_CHANGE
            Case FACTOR_CROSS_POINT_CHANGE
                factorType = enumRmFactorSelect.CROSS_POINT_CHANGE
            Case FACTOR_PAGING_SWITCH
                factorType = enumRmFactorSelect.PAGING_SWITCH
            Case FACTOR_POINT_CONTACT_SWITCH
                factorType = enumRmFactorSelect.POINT_CONTACT_SWITCH
            Case Else
                factorType = enumRmFactorSelect.SCENE_CHANGE
        End Select

        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    If swNoIdx <= ZM_9011_SWITCH_IDX_MAX Then
                        .RmType.Zm9011(swNoIdx) = factorType
                    End If
                Case RM_TYPE_ZM_9012
                Case RM_TYPE_ZM_9013
                    If swNoIdx <= ZM_9013_SWITCH_IDX_MAX Then
                        .RmType.Zm9013(swNoIdx) = factorType
                    End If
                Case RM_TYPE_ZM_9014
                    If swNoIdx <= ZM_9014_SWITCH_IDX_MAX Then
                        .RmType.Zm9014(swNoIdx) = factorType
                    End If
            End Select
        End With

        Return factorType
    End Function

    ''' <summary>
    ''' Consumes the 8 detail bytes. The stores below use the same switch limits as CheckRmSw, which
    ''' reported this switch as not decodable.
    ''' </summary>
    Private Sub ReadMixRmSwNone(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByRef br As BinaryReader, ByVal sdat As ClassRmsData)
        Dim readBuff(RC001_SW_DETAIL_SIZE - 1) As Byte
        Dim i As Integer

        i = 0
        For i = 0 To RC001_SW_DETAIL_SIZE - 1
            readBuff(i) = br.ReadByte()
        Next i

        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    If swNoIdx <= ZM_9011_SWITCH_IDX_MAX Then
                        .RmType.Zm9011.SceneNo(swNoIdx) = readBuff(DATA_ZM9011_SW_SCENE_IDX)
                    End If
                Case RM_TYPE_ZM_9012
                Case RM_TYPE_ZM_9013
                    If swNoIdx <= ZM_9013_SWITCH_IDX_MAX Then
                        .RmType.Zm9013.SceneNo(swNoIdx) = readBuff(DATA_ZM9013_SW_SCENE_IDX)
                    End If
                Case RM_TYPE_ZM_9014
                    If swNoIdx <= ZM_9014_SWITCH_IDX_MAX Then
                        .RmType.Zm9014.SceneNo(swNoIdx) = readBuff(DATA_ZM9014_SW_SCENE_IDX)
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Detail byte 0 is the scene number; the other 7 bytes are read and dropped.
    ''' </summary>
    Private Sub ReadMixRmSwSceneNo(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByRef br As BinaryReader, ByVal sdat As ClassRmsData)
        Dim readBuff(RC001_SW_DETAIL_SIZE - 1) As Byte
        Dim i As Integer

        i = 0
        For i = 0 To RC001_SW_DETAIL_SIZE - 1
            readBuff(i) = br.ReadByte()
        Next i
        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    If swNoIdx <= ZM_9011_SWITCH_IDX_MAX Then
                        .RmType.Zm9011.SceneNo(swNoIdx) = readBuff(DATA_ZM9011_SW_SCENE_IDX)
                    End If
                Case RM_TYPE_ZM_9012
                Case RM_TYPE_ZM_9013
                    If swNoIdx <= ZM_9013_SWITCH_IDX_MAX Then
                        .RmType.Zm9013.SceneNo(swNoIdx) = readBuff(DATA_ZM9013_SW_SCENE_IDX)
                    End If
                Case RM_TYPE_ZM_9014
                    If swNoIdx <= ZM_9014_SWITCH_IDX_MAX Then
                        .RmType.Zm9014.SceneNo(swNoIdx) = readBuff(DATA_ZM9014_SW_SCENE_IDX)
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The detail bytes are only consumed here. On write, the event link is rebuilt from the event
    ''' triggers by GetRmSwPagingEventNoIdx.
    ''' </summary>
    Private Sub ReadMixRmSwPagingEventNoIdx(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByRef br As BinaryReader, ByVal sdat As ClassEventsData)
        Dim readBuff(RC001_SW_DETAIL_SIZE - 1) As Byte
        Dim i As Integer

        i = 0
        For i = 0 To RC001_SW_DETAIL_SIZE - 1
            readBuff(i) = br.ReadByte()
        Next i
    End Sub

    ''' <summary>
    ''' Detail byte j is row j of the switch's cross-point matrix, and bit k is its column k.
    ''' Example: byte 0 = 0x05 sets cells (0,0) and (0,2) and clears the rest of row 0. CH_IDX_MAX
    ''' must stay below the 8 detail bytes.
    ''' </summary>
    Private Sub ReadMixRmSwCrossPointOnOff(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByRef br As BinaryReader, ByVal sdat As ClassRmsData)
        Dim readBuff(RC001_SW_DETAIL_SIZE - 1) As Byte
        Dim j As Integer
        Dim k As Integer
        Dim byteWk(7) As Byte

        byteWk(0) = CROSS_POINT_SWITCH_IN_1
        byteWk(1) = CROSS_POINT_SWITCH_IN_2
        byteWk(2) = CROSS_POINT_SWITCH_IN_3
        byteWk(3) = CROSS_POINT_SWITCH_IN_4
        byteWk(4) = CROSS_POINT_SWITCH_IN_5
        byteWk(5) = CROSS_POINT_SWITCH_IN_6
        byteWk(6) = CROSS_POINT_SWITCH_IN_7
        byteWk(7) = CROSS_POINT_SWITCH_IN_8

        j = 0
        k = 0

        For j = 0 To RC001_SW_DETAIL_SIZE - 1
            readBuff(j) = br.ReadByte
        Next j

        For j = 0 To CH_IDX_MAX
            For k = 0 To OUTPUT_CH_NO_MAX
                If (readBuff(j) And byteWk(k)) > 0 Then
                    sdat(rmNoIdx)(swNoIdx)(j)(k) = True
                Else
                    sdat(rmNoIdx)(swNoIdx)(j)(k) = False
                End If
            Next k
        Next j
    End Sub

    ''' <summary>
    ''' Detail byte 0 is the control-output number and byte 1 the point-contact switch value.
    ''' </summary>
    Private Sub ReadMixRmSwCout(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByRef br As BinaryReader, ByVal sdat As ClassRmsData)
        Dim readBuff(RC001_SW_DETAIL_SIZE - 1) As Byte
        Dim i As Integer

        i = 0
        For i = 0 To RC001_SW_DETAIL_SIZE - 1
            readBuff(i) = br.ReadByte()
        Next i
        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    If swNoIdx <= ZM_9011_SWITCH_IDX_MAX Then
                        .RmType.Zm9011.CoutNo(swNoIdx) = readBuff(DATA_ZM9011_SW_CH_IDX)
                        .RmType.Zm9011.PointContactSw(swNoIdx) = readBuff(DATA_ZM9011_SW_POINT_IDX)
                    End If
                Case RM_TYPE_ZM_9012
                Case RM_TYPE_ZM_9013
                    If swNoIdx <= ZM_9013_SWITCH_IDX_MAX Then
                        .RmType.Zm9013.CoutNo(swNoIdx) = readBuff(DATA_ZM9013_SW_CH_IDX)
                        .RmType.Zm9013.PointContactSw(swNoIdx) = readBuff(DATA_ZM9013_SW_POINT_IDX)
                    End If
                Case RM_TYPE_ZM_9014
                    If swNoIdx <= ZM_9014_SWITCH_IDX_MAX Then
                        .RmType.Zm9014.CoutNo(swNoIdx) = readBuff(DATA_ZM9014_SW_CH_IDX)
                        .RmType.Zm9014.PointContactSw(swNoIdx) = readBuff(DATA_ZM9014_SW_POINT_IDX)
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' The size of the volume record depends on the remote type. ZM-9011/9013 records (1 +
    ''' RM_VOLUME_MAX + 1 bytes) are read and dropped. ZM-9012/9014 keep the select byte, one
    ''' allocation flag per volume channel, and the LED byte. Other types have no volume record,
    ''' matching WriteMixRmVolume, which writes nothing for them.
    ''' </summary>
    Private Sub ReadMixRmVolume(ByVal rmNoIdx As Integer, ByRef br As BinaryReader, ByRef sdat As ClassRmsData)
        Dim i As Integer
        Dim dummy As Integer
        Dim allc As Integer

        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    dummy = br.ReadByte
                    For i = 0 To RM_VOLUME_MAX - 1
                        dummy = br.ReadByte()
                    Next i
                    br.ReadByte()

                Case RM_TYPE_ZM_9012
                    .RmType.Zm9012.InOutVolumeSelect = br.ReadByte
                    For i = 0 To RM_VOLUME_MAX - 1
                        If i > ZM_9012_VOLUME_CH_IDX_MAX Then
                            dummy = br.ReadByte()
                        Else
                            allc = br.ReadByte
                            ' A flag of 1 is stored as -1, VB's True, and any other value as 0.
                            If allc = 1 Then
                                .RmType.Zm9012(i) = -1
                            Else
                                .RmType.Zm9012(i) = 0
                            End If
                        End If
                    Next i
                    .RmType.Zm9012.AllocVolLed = br.ReadByte

                Case RM_TYPE_ZM_9013
                    dummy = br.ReadByte
                    For i = 0 To RM_VOLUME_MAX - 1
                        dummy = br.ReadByte()
                    Next i
                    br.ReadByte()

                Case RM_TYPE_ZM_9014
                    .RmType.Zm9014.InOutVolumeSelect = br.ReadByte
                    For i = 0 To RM_VOLUME_MAX - 1
                        If i > ZM_9014_VOLUME_CH_IDX_MAX Then
                            dummy = br.ReadByte()
                        Else
                            allc = br.ReadByte
                            If allc = 1 Then
                                .RmType.Zm9014.AllocVolSel(i) = -1
                            Else
                                .RmType.Zm9014.AllocVolSel(i) = 0
                            End If
                        End If
                    Next i
                    .RmType.Zm9014.AllocVolLed = br.ReadByte

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Keeps one VOX trigger per input. For each VOX event, every later VOX event on the same input
    ''' is emptied: input, trigger, zones and sync outputs. The earlier event wins; example: if
    ''' events 2 and 5 are both VOX on input 3, event 2 stays. Returns NORMAL_END once the scan is
    ''' done.
    ''' </summary>
    Private Function CheckPagingVox(ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim i, j, k As Integer
        Dim events As ClassEventsData

        rc = ABNORMAL_END

        events = sdat.Events
        For i = 0 To PAGING_EVENT_NO_MAX
            If events(i).Trigger = CIN_TRIGGER_VOX Then

                For j = i + 1 To PAGING_EVENT_NO_MAX
                    If (events(i).Input = events(j).Input) And (events(j).Trigger = CIN_TRIGGER_VOX) Then
                        events(j).Input = NOT_USED
                        events(j).Trigger = CIN_TRIGGER_NONE

                        For k = 0 To DATA_EACH_MAX
                            events(j)(k) = False
                        Next k
                        For k = 0 To CIN_TRIGGER - 1
                            events(j).SyncOut(k) = False
                        Next k
                    End If
                Next j
            End If
        Next i
        events = Nothing

        rc = NORMAL_END
        Return (rc)
    End Function

    ''' <summary>
    ''' For each event triggered by a ZM busy-in, every later event with the same busy input is
    ''' emptied, including its busy input, so one event holds each busy input. Returns NORMAL_END
    ''' once the scan is done.
    ''' </summary>
    Private Function CheckBusyIn(ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim i, j, k As Integer
        Dim events As ClassEventsData

        rc = ABNORMAL_END

        events = sdat.Events
        For i = 0 To PAGING_EVENT_NO_MAX
            Select Case events(i).Trigger
                Case CIN_TRIGGER_ZM_A_BUSY_IN_A To CIN_TRIGGER_RM_SW_D_1_S1 - 1

                    For j = i + 1 To PAGING_EVENT_NO_MAX
                        If (events(i).BusyInput = events(j).BusyInput) Then
                            events(j).Input = NOT_USED
                            events(j).Trigger = CIN_TRIGGER_NONE
                            For k = 0 To DATA_EACH_MAX
                                events(j)(k) = False
                            Next k
                            For k = 0 To CIN_TRIGGER - 1
                                events(j).SyncOut(k) = False
                            Next k
                            events(j).BusyInput = NOT_USED
                        End If
                    Next j
            End Select
        Next i
        events = Nothing

        rc = NORMAL_END
        Return (rc)
    End Function

    ''' <summary>
    ''' Reconciles busy-in links on m_SetData. Each ZM control input takes as its selection the busy
    ''' input of the first event whose trigger points to it. Each control input used as BUSY_IN_A is
    ''' reset to unused unless the event it selects names that control input as its busy input.
    ''' Example: control input 2 selecting event 4 is kept only when Events(4).BusyInput is 3.
    ''' </summary>
    Private Function SetBusyIn() As Integer
        Dim rc As Integer
        Dim busyinidx As Integer
        Dim i, cinBusyIdx As Integer

        For busyinidx = 0 To CIN_TRIGGER - 1
            For i = 0 To PAGING_EVENT_NO_MAX
                cinBusyIdx = m_SetData.Events(i).Trigger - CIN_TRIGGER_ZM_A_BUSY_IN_A
                If cinBusyIdx = busyinidx Then
                    m_SetData.Remotes.ZmCins.Item(busyinidx).Selection = m_SetData.Events(i).BusyInput
                    Exit For
                End If
            Next i
        Next busyinidx

        For i = 0 To CIN_NO_MAX
            rc = ABNORMAL_END
            If m_SetData.Cins.Item(i).Use = CIN_USE_BUSY_IN_A Then
                For busyinidx = 0 To PAGING_EVENT_NO_MAX
                    If m_SetData.Cins.Item(i).Selection = busyinidx Then
                        If (m_SetData.Events(busyinidx).BusyInput - 1) = i Then
                            rc = NORMAL_END
                            Exit For
                        End If
                    End If
                Next
                If rc = ABNORMAL_END Then
                    m_SetData.Cins.Item(i).Use = CIN_USE_NONE
                    m_SetData.Cins.Item(i).Selection = CIN_USE_NONE
                End If
            End If
        Next i

    End Function

    ''' <summary>
    ''' Reads the identifier (MODULE_ANALOG_IN characters) and two version bytes. SettingVersion
    ''' ends up 0 when the identifier contains 9000M2_V1, and 1 otherwise. ReadMixA9000VerControl
    ''' reads the sync-output block only for 1.
    ''' </summary>
    Private Function ReadRomInfo(ByRef br As BinaryReader, ByRef sdat As ClassSetData, ByVal mode As Integer) As Integer
        Dim modelname As String
        Dim ver As Byte
        Dim rc As Integer

        rc = NORMAL_END
        modelname = New String(br.ReadChars(MODULE_ANALOG_IN))

        sdat.SettingVersion = br.ReadByte

        sdat.SettingVersion = 1
        If modelname.Contains("9000M2_V1") Then
            sdat.SettingVersion = 0
        End If

        ver = br.ReadByte
        Return rc
    End Function

    ''' <summary>
    ''' Consumes the same header at the start of a module area; its contents are not checked.
    ''' </summary>
    Private Function ReadRomInfoSkip(ByRef br As BinaryReader) As Integer
        Dim ver As Byte
        Dim modname As Byte()
        Dim filever As Byte

        modname = br.ReadBytes(MODULE_ANALOG_IN)

        filever = br.ReadByte
        ver = br.ReadByte

    End Function

    ''' <summary>
    ''' The first byte is the base unit's own entry and is dropped. Then comes one module code per
    ''' slot, mapped to a slot type by ChangeModuleR.
    ''' </summary>
    Private Sub ReadModInfo(ByRef br As BinaryReader, ByRef sdat As ClassSetData)
        Dim module_ As Byte
        Dim slt_id As Integer

        With sdat
            module_ = br.ReadByte
            For slt_id = SLOT_NO_MIN To SLOT_NO_MAX
                module_ = br.ReadByte
                sdat(slt_id - 1) = ChangeModuleR(module_)
            Next slt_id
        End With

    End Sub

    ''' <summary>
    ''' Three bytes: use, volume and valid-for.
    ''' </summary>
    Private Sub ReadRemoteVol(ByRef br As BinaryReader, ByRef sdat As ClassRemoteData)
        With sdat
            .Use = br.ReadByte
            .Volume = br.ReadByte
            .ValidFor = br.ReadByte
        End With
    End Sub

    ''' <summary>
    ''' Layout: all-lock flag, an all-members summary byte (not stored), one flag per member, an
    ''' all-outputs summary byte (not stored), one flag per output, utility and power flags, then 4
    ''' password characters.
    ''' </summary>
    Private Sub ReadProtect(ByRef br As BinaryReader, ByRef sdat As ClassKeylockData)
        Dim dat_wk As Byte
        Dim i As Integer
        With sdat
            .All = CBool(br.ReadByte)
            dat_wk = br.ReadByte
            For i = 0 To DATA_EACH_MAX
                sdat(i) = CBool(br.ReadByte)
            Next i
            dat_wk = br.ReadByte
            For i = 0 To OUTPUT_CH_NO_MAX
                .Output(i) = CBool(br.ReadByte)
            Next i
            .Utility = CBool(br.ReadByte)
            .Power = CBool(br.ReadByte)
            .Password = New String(br.ReadChars(4))

        End With
    End Sub

    ''' <summary>
    ''' The first byte is dropped (WriteRs232c always writes 1); the second is the baud-rate
    ''' setting.
    ''' </summary>
    Private Sub ReadRs232c(ByRef br As BinaryReader, ByRef sdat As ClassCommData)
        Dim baud As Byte

        baud = br.ReadByte
        With sdat
            .Baudrate = br.ReadByte
        End With
    End Sub

    Private Sub ReadInName(ByRef br As BinaryReader, ByRef sdat As String)
        ReadStringData(NAME_BYTES_MAX, br, sdat)

    End Sub

    Private Sub ReadOutName(ByRef br As BinaryReader, ByRef sdat As String)
        ReadStringData(NAME_BYTES_MAX, br, sdat)
    End Sub

    Private Sub ReadVoxTime(ByRef br As BinaryReader, ByRef sdat As ClassInputsData)
        With sdat
            .VoxReleaseTime = br.ReadByte
        End With
    End Sub

    ''' <summary>
    ''' One analog-module byte for the base unit (dropped) and one for each slot. It only decides
    ''' slots that ReadModInfo read as SLOT_ANALOG_IN: flag 1 keeps them and any other value makes
    ''' them empty. This is how an empty slot round-trips, since ChangeModuleW writes it as
    ''' MODULE_ANALOG_IN with flag 0.
    ''' </summary>
    Private Sub ReadAlModule(ByRef br As BinaryReader, ByRef sdat As ClassSetData)
        Dim anamodule_ As Byte
        Dim slt_id As Integer

        anamodule_ = br.ReadByte
        With sdat
            For slt_id = SLOT_NO_MIN To SLOT_NO_MAX
                anamodule_ = br.ReadByte
                If sdat(slt_id - 1) = SLOT_ANALOG_IN Then
                    sdat(slt_id - 1) = ChangeAnalogModuleR(anamodule_)
                End If
            Next slt_id
        End With
    End Sub

    ''' <summary>
    ''' Consumes 3 + ANC_IDX_MAX + 1 bytes into locals only; WriteAncMonitorSetting writes them as
    ''' zeros.
    ''' </summary>
    Private Sub ReadAncMonitorSetting(ByRef br As BinaryReader, ByRef sdat As ClassSetData)
        Dim monitor As Byte
        Dim overlap As Byte
        Dim delay As Byte
        Dim delaytime(DATA_AN001_SLOT_NO_MAX) As Byte
        Dim i As Integer

        With sdat
            monitor = br.ReadByte
            overlap = br.ReadByte
            delay = br.ReadByte
            For i = DATA_AN001_SLOT_NO_MIN To DATA_AN001_SLOT_NO_MAX
                delaytime(i) = br.ReadByte
            Next i
        End With

    End Sub

    ''' <summary>
    ''' Drops the mute byte, which writers always write as 1, then reads the volume, one on/off byte
    ''' per output cross point, and one level byte per cross point.
    ''' </summary>
    Private Sub ReadInCmn(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        Dim dat As Byte
        Dim i As Integer

        dat = br.ReadByte
        With sdat
            .Volume.Level = br.ReadByte
            For i = 0 To OUTPUT_CH_NO_MAX
                .CrossPoint(i) = CBool(br.ReadByte)
            Next i
            For i = 0 To OUTPUT_CH_NO_MAX
                .CrossPoint.Level(i) = br.ReadByte
            Next i
        End With

    End Sub

    Private Sub ReadDAnCmnD001(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        With sdat.D001
            .PhantomPower = CBool(br.ReadByte)
            .Sensitivity = br.ReadByte
        End With
    End Sub

    Private Sub ReadDAnCmnAN001(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        With sdat.An001
            .PhantomPower = CBool(br.ReadByte)
            .Sensitivity = br.ReadByte
        End With
    End Sub

    ''' <summary>
    ''' Tone (bass, treble), loudness, parametric EQ, high-pass, low-pass and compressor depth, the
    ''' order WriteInPrm writes.
    ''' </summary>
    Private Sub ReadInPrm(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        With sdat.D001
            ReadAudTone(br, .Tone)
            .Loudness.OnOff = CBool(br.ReadByte)
            ReadAudPeq(br, .Eq)
            .Filter.Hpf = br.ReadByte
            .Filter.Lpf = br.ReadByte
            .Compressor.Depth = br.ReadByte
        End With
    End Sub

    ''' <summary>
    ''' Nine bytes. In the on/off byte, 0 means active. The seventh byte is dropped; WriteAn001tPrm
    ''' writes it as &amp;HA. The monitor switch/channel pair becomes one channel value, which is 8
    ''' when the switch is off.
    ''' </summary>
    Private Sub ReadAn001tPrm(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        Dim dummy As Byte
        Dim monitorsw, monitorch As Integer

        With sdat.An001
            .OnOff = ChangeAnOnR(br.ReadByte())
            .Minimum = br.ReadByte
            .Maxmum = br.ReadByte
            .SampleTime = br.ReadByte
            .GainRatio = br.ReadByte
            .OutputCh = br.ReadByte
            dummy = br.ReadByte
            monitorsw = br.ReadByte()
            monitorch = br.ReadByte()
            .MonitorOut = ChangeMonitorOutR(monitorsw, monitorch)
        End With
    End Sub

    ''' <summary>
    ''' Three bytes: the pre-page tone flag, a dropped byte (written as 1), and the operation mode.
    ''' </summary>
    Private Sub ReadZp001tPrm(ByRef br As BinaryReader, ByRef sdat As ClassInputData)
        Dim dummy As Byte

        With sdat.Zp001
            .PrepageTone = CBool(br.ReadByte)
            dummy = br.ReadByte()
            .OperationMode = br.ReadByte()
        End With
    End Sub

    ''' <summary>
    ''' Drops the mute byte and keeps the output volume.
    ''' </summary>
    Private Sub ReadOutCmn(ByRef br As BinaryReader, ByRef sdat As ClassOutputData)
        Dim dummy As Byte

        dummy = br.ReadByte
        With sdat
            .Volume.Level = br.ReadByte
        End With

    End Sub

    ''' <summary>
    ''' Like ReadInPrm, but with a speaker-EQ byte after loudness and a delay switch/time pair at
    ''' the end; switch 0 gives DELAYTIME_SW_OFF.
    ''' </summary>
    Private Sub ReadOutPrm(ByRef br As BinaryReader, ByRef sdat As ClassOutputData)
        Dim dsw, dtime As Integer

        With sdat
            ReadAudTone(br, .Tone)
            .Loudness.OnOff = CBool(br.ReadByte)
            .SpeakerEq = br.ReadByte
            ReadAudPeq(br, .Eq)
            .Filter.Hpf = br.ReadByte
            .Filter.Lpf = br.ReadByte
            .Compressor.Depth = br.ReadByte
            dsw = br.ReadByte()
            dtime = br.ReadByte()
            .Delay.Time = ChangeDelayTimeR(dsw, dtime)
        End With
    End Sub

    Private Sub ReadAudTone(ByRef br As BinaryReader, ByRef sdat As ClassToneData)
        With sdat
            .Bass = br.ReadByte
            .Treble = br.ReadByte
        End With
    End Sub

    ''' <summary>
    ''' On/off byte, then gain, Q and frequency for each band from 0 to PEQ_BLOCK_NO_MAX.
    ''' </summary>
    Private Sub ReadAudPeq(ByRef br As BinaryReader, ByRef sdat As ClassEqData)
        Dim i As Integer

        With sdat
            .OnOff = CBool(br.ReadByte)
            For i = 0 To PEQ_BLOCK_NO_MAX
                sdat(i).Gain = br.ReadByte
                sdat(i).Q = br.ReadByte
                sdat(i).Freq = br.ReadByte
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Advances the reader by len bytes; fewer are consumed only at the end of the stream.
    ''' </summary>
    Private Sub ReadSkipData(ByRef br As BinaryReader, ByVal len As Integer)
        Dim buf_skip(len) As Byte

        buf_skip = br.ReadBytes(len)
    End Sub


    ''' <summary>
    ''' Maps a file module code to an editor slot type. Both ZP-001T codes (3 and 14) give
    ''' SLOT_ZP001T, and unknown codes give SLOT_NONE.
    ''' </summary>
    Private Function ChangeModuleR(ByVal mdl As Integer) As Integer
        Dim rtn As Integer

        Select Case mdl
            Case MODULE_A_9000
                rtn = SLOT_A9000
                '20150603 新規モジュール対応
            Case MODULE_T_001T
                rtn = SLOT_T001T
            Case MODULE_D_001T
                rtn = SLOT_D001T
            Case MODULE_ZP_001T
                rtn = SLOT_ZP001T
            Case MODULE_C_001T
                rtn = SLOT_C001T
            Case MODULE_AN_001T
                rtn = SLOT_AN001T
            Case MODULE_ZP_001T_NEW
                rtn = SLOT_ZP001T
            Case MODULE_RC_001
                rtn = SLOT_RC001
            Case MODULE_ANALOG_IN
                '20150603 新規モジュール対応
                rtn = SLOT_ANALOG_IN
            Case Else
                rtn = SLOT_NONE
        End Select

        Return (rtn)
    End Function

    ''' <summary>
    ''' Only flag 1 keeps a slot as an analog input; any other value makes it empty.
    ''' </summary>
    Private Function ChangeAnalogModuleR(ByVal ana As Integer) As Integer
        Dim rtn As Integer

        Select Case ana
            Case ANA_MODULE_OTHER
                rtn = SLOT_ANALOG_IN
            Case Else
                rtn = SLOT_NONE
        End Select

        Return (rtn)
    End Function

    ''' <summary>
    ''' 0 means active and 1 bypass; any other value returns False, the Boolean default.
    ''' </summary>
    Private Function ChangeAnOnR(ByVal ival As Integer) As Boolean
        Dim bval As Boolean

        Select Case ival
            Case AN_ACTIVE
                bval = True
            Case AN_BYPASS
                bval = False
        End Select

        Return (bval)
    End Function

    ''' <summary>
    ''' Example: (1, 3) gives 3, and (0, any channel) gives SYNCOUT_PRM_NONE. ChangeSyncOutSwW and
    ''' ChangeSyncOutChW reverse this.
    ''' </summary>
    Private Function ChangeSyncOutR(ByVal isw As Integer, ByVal ich As Integer) As Integer
        Dim conv_ich As Integer

        If isw = SYNCOUT_SW_OFF Then
            conv_ich = SYNCOUT_PRM_NONE
        Else
            conv_ich = ich
        End If

        Return (conv_ich)
    End Function

    ''' <summary>
    ''' A switch byte of 0 gives DELAYTIME_SW_OFF whatever the time byte holds; otherwise the time
    ''' byte is the value.
    ''' </summary>
    Private Function ChangeDelayTimeR(ByVal isw As Integer, ByVal iDelayTime As Integer) As Integer
        Dim conv_dly As Integer

        If isw = SYNCOUT_SW_OFF Then
            conv_dly = DELAYTIME_SW_OFF
        Else
            conv_dly = iDelayTime
        End If

        Return (conv_dly)
    End Function

    ''' <summary>
    ''' Switch 0 gives 8, which ChangeMonitorOutSwW and ChangeMonitorOutChW write back as switch 0,
    ''' channel 0.
    ''' </summary>
    Private Function ChangeMonitorOutR(ByVal isw As Integer, ByVal ich As Integer) As Integer
        Dim conv_ich As Integer

        If isw = SYNCOUT_SW_OFF Then
            conv_ich = 8
        Else
            conv_ich = ich
        End If

        Return (conv_ich)
    End Function

    ''' <summary>
    ''' Reads exactly siz bytes, keeps those before the first zero, and decodes them as UTF-8.
    ''' Example: two nonzero bytes followed by a zero give a two-character string, and a zero first
    ''' byte gives an empty string. A name that fills all siz bytes has no terminator and is taken
    ''' whole.
    ''' </summary>
    Private Sub ReadStringData(ByVal siz As Integer, ByRef br As BinaryReader, ByRef sdat As String)
        Dim i, strSiz As Integer
        Dim readbuf() As Byte

        ReDim readbuf(siz - 1)
        strSiz = siz
        For i = LBound(readbuf) To UBound(readbuf)
            readbuf(i) = br.ReadByte()
        Next i

        For i = LBound(readbuf) To UBound(readbuf)
            If readbuf(i) = 0 Then
                strSiz = i
                Exit For
            End If
        Next i

        If strSiz <= 0 Then
            sdat = ""
        Else
            Dim strbuf((strSiz - 1)) As Byte
            For i = 0 To strSiz - 1
                strbuf(i) = readbuf(i)
            Next i
            sdat = System.Text.Encoding.UTF8.GetString(strbuf)
        End If


    End Sub

    ''' <summary>
    ''' Parses the base-unit area and, when SettingVersion is 1, the sync-output block after it.
    ''' SettingVersion is then set to 0, the value WriteRomInfo stores on the next save.
    ''' </summary>
    Friend Function ReadMixA9000VerControl(ByVal slotno As Integer, ByRef br As BinaryReader, ByRef sdat As ClassSetData) As Integer
        Dim iSts As Integer

        iSts = 0

        iSts = ABNORMAL_END

        If slotno = MODULE_A_9000 Then
            iSts = ReadMixA9000(MODULE_A_9000, br, sdat)
            If iSts = ABNORMAL_END Then
                Return iSts
            End If

            If sdat.SettingVersion = 1 Then
                iSts = ReadMixA9000_Ver1(MODULE_A_9000, br, sdat.Events)
                sdat.SettingVersion = 0
            End If

            Return iSts
        End If
    End Function

    ''' <summary>
    ''' Writes one 3-byte sync-output record for each event from SCENE_NO_MIN - 1 to SCENE_NO_MAX -
    ''' 1; ReadMixSyncOut reads this block back.
    ''' </summary>
    Private Function WriteMixA9000_Ver1(ByVal slotno As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassEventsData) As Integer
        Dim i As Integer
        Dim rc As Integer
        Dim empty As String = Nothing

        rc = ABNORMAL_END

        If slotno = MODULE_A_9000 Then
            For i = SCENE_NO_MIN - 1 To SCENE_NO_MAX - 1
                WriteMixPagingSyncOut(bw, sdat(i))
            Next

            rc = NORMAL_END
        End If

        Return (rc)
    End Function

    ''' <summary>
    ''' Base-unit area in the field order CMainUnit.ToByteArray writes, up to the paging events;
    ''' WriteMixA9000VerControl adds the sync-output block after it.
    ''' </summary>
    Private Function WriteMixA9000(ByVal slotno As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim i, j As Integer
        Dim lastName As String = ""

        If slotno <> MODULE_A_9000 Then
            Return (ABNORMAL_END)
        End If

        WriteRomInfo(bw, sdat)
        WriteModInfo(bw, sdat)
        WriteRemoteVol(bw, sdat.Remotes(0))
        WriteRemoteVol(bw, sdat.Remotes(1))
        WriteProtect(bw, sdat.Keylock)
        WriteRs232c(bw, sdat.Comm)
        For i = 0 To CH_IN_IDX_MAX
            WriteInName(bw, sdat.Inputs.Name(i))
        Next i
        For i = 0 To CH_OUT_IDX_MAX
            WriteOutName(bw, sdat.Outputs.Name(i))
        Next i
        WriteVoxTime(bw, sdat.Inputs)
        WriteAlModule(bw, sdat)
        WriteAncMonitorSetting(bw, sdat)
        For i = 0 To CTRL_IN_INT_IDX_MAX
            ' The index lets WriteMixCtrlCIn look up event triggers and busy inputs reserved on
            ' this control input.
            WriteMixCtrlCIn(i, bw, sdat.Cins.Item(i))
        Next i
        For i = 0 To CTRL_OUT_INT_IDX_MAX
            WriteMixCtrlOut(bw, sdat.Couts.Item(i))
        Next i
        WriteMixPowerOn(bw, sdat.Scenes)
        WriteMixAttenuate(bw, sdat.Inputs)
        WriteMixPaging(bw, sdat.Paging)
        WriteMixStLink(bw, sdat)
        For i = 0 To ZM_IN_IDX_MAX
            WriteMixCtrlZmIn(i, bw, sdat.Remotes.ZmCins.Item(i))
        Next i

        For i = 0 To SCENE_NO_MAX - 1
            WriteMixSceneName(bw, sdat.Scenes(i))
            WriteMixScene(bw, sdat.Scenes.Item(i))
        Next i
        ' The last scene holds the current values, named after the scene last loaded.
        If sdat.SceneIndex >= 0 Then
            lastName = sdat.Scenes(sdat.SceneIndex)
        End If
        WriteMixSceneName(bw, lastName)
        For j = 0 To PAGING_ZONE_NO_MAX
            WriteMixGroup(bw, sdat.Paging.PagingZone(j))
        Next j
        For j = 0 To CH_IN_IDX_MAX
            WriteMixDucker(bw, sdat.Inputs.Item(j))
        Next j
        For j = 0 To CH_IN_IDX_MAX
            WriteInCmn(bw, sdat.Inputs.Item(j))
        Next j
        For j = 0 To CH_OUT_IDX_MAX
            WriteOutCmn(bw, sdat.Outputs.Item(j))
        Next j
        For j = 0 To CH_OUT_INT_IDX_MAX
            WriteOutPrm(bw, sdat.Outputs.Item(j))
        Next j

        WriteMixAplInfo(bw, sdat)
        WriteMixPrioRank(bw, sdat.Inputs)
        For i = 0 To CH_IN_IDX_MAX
            WriteMixPagingPriority(bw, sdat.Pagings(i))
        Next i
        For i = 0 To CH_IN_IDX_MAX
            WriteMixPagingDucker(bw, sdat.Inputs.Item(i))
        Next i
        For i = 0 To CH_IN_IDX_MAX
            WriteMixPagingInCmn(bw, sdat.Inputs.Item(i))
        Next i
        For i = 0 To CH_OUT_IDX_MAX
            WriteMixPagingOutCmn(bw, sdat.Pagings.Outputs.Item(i))
        Next i
        WriteMixPagingZp(bw, sdat.Pagings.Common.ZpModulePaging)
        For i = 0 To PAGING_EVENT_NO_MAX
            WriteMixPagingEvent(bw, sdat.Events(i), sdat.SettingVersion)
        Next i

        Return (NORMAL_END)
    End Function

    ''' <summary>
    ''' Mirror of ReadMixScene: one stored scene of the base unit after its name.
    ''' </summary>
    Private Sub WriteMixScene(ByRef bw As BinaryWriter, ByVal scene As ClassSceneData)
        Dim j As Integer

        For j = 0 To PAGING_ZONE_NO_MAX
            WriteMixGroup(bw, scene.PagingZone(j))
        Next j
        For j = 0 To CH_IN_IDX_MAX
            WriteMixDucker(bw, scene(j))
        Next j
        For j = 0 To CH_IN_IDX_MAX
            WriteInCmn(bw, scene(j))
        Next j
        For j = 0 To CH_OUT_IDX_MAX
            WriteOutCmn(bw, scene.Output(j))
        Next j
        For j = 0 To CH_OUT_INT_IDX_MAX
            WriteOutPrm(bw, scene.Output(j))
        Next j
    End Sub

    ''' <summary>
    ''' Mirror of ReadMixD001t: ROM info, then the gain/phantom, parameter, VOX and NOM blocks of
    ''' the slot's channels for each scene and then for the live inputs. The ROM info is written
    ''' before the channel check, so a rejected slot still leaves its header bytes in the area.
    ''' </summary>
    Private Function WriteMixD001t(ByVal slotno As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)
        chidx = sdat.SlotSetInputChIndex(slotno - 1)
        If (chidx + 1) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        For sceneidx = 0 To SCENE_NO_MAX - 1
            For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
                WriteDAnCmnD001(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i

            For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
                WriteInPrm(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i

            For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
                WriteMixVox(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i

            For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
                WriteMixNom(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i
        Next sceneidx

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            WriteDAnCmnD001(bw, sdat.Inputs.Item(i + stlidx))
        Next i

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            WriteInPrm(bw, sdat.Inputs.Item(i + stlidx))
        Next i

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            WriteMixVox(bw, sdat.Inputs.Item(i + stlidx))
        Next i

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            WriteMixNom(bw, sdat.Inputs.Item(i + stlidx))
        Next i
        rc = NORMAL_END

        Return rc
    End Function

    ''' <summary>
    ''' Mirror of ReadMixAn001t: per scene and then live, the gain/phantom pairs followed by the
    ''' nine AN parameter bytes of each channel.
    ''' </summary>
    Private Function WriteMixAn001t(ByVal slotno As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)
        chidx = sdat.SlotSetInputChIndex(slotno - 1)
        If (chidx + 1) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        For sceneidx = 0 To SCENE_NO_MAX - 1
            For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
                WriteDAnCmnAN001(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i

            For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
                WriteAn001tPrm(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
            Next i
        Next sceneidx

        For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
            WriteDAnCmnAN001(bw, sdat.Inputs.Item(i + stlidx))
        Next i

        For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
            WriteAn001tPrm(bw, sdat.Inputs.Item(i + stlidx))
        Next i
        rc = NORMAL_END

        Return (rc)
    End Function

    ''' <summary>
    ''' Mirror of ReadMixT001t: each output channel's parameter block per scene, then for the live
    ''' outputs.
    ''' </summary>
    Private Function WriteMixT001t(ByVal slotno As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)
        chidx = sdat.SlotSetOutputChIndex(slotno - 1)
        If (chidx + 1) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        For sceneidx = 0 To SCENE_NO_MAX - 1
            For i = 0 To DATA_T001T_OUT_CH_IDX_LAST
                WriteOutPrm(bw, sdat.Scenes.Item(sceneidx).Output(i + stlidx))
            Next i
        Next sceneidx

        For i = 0 To DATA_T001T_OUT_CH_IDX_LAST
            WriteOutPrm(bw, sdat.Outputs.Item(i + stlidx))
        Next i
        rc = NORMAL_END

        Return (rc)
    End Function

    ''' <summary>
    ''' Mirror of ReadMixC001t; the reserved and boundary bytes after each record are written as
    ''' zeros.
    ''' </summary>
    Private Function WriteMixC001t(ByVal slotno As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim cinidx As Integer
        Dim coutidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)
        WriteFillByteData(bw, MODULE_ZP_001T_NEW)

        cinidx = sdat.SlotSetCinChIndex(slotno - 1)
        If (cinidx + 7) > CIN_NO_MAX Then
            Return (rc)
        End If

        coutidx = sdat.SlotSetCoutChIndex(slotno - 1)
        If (coutidx + 7) > COUT_NO_MAX Then
            Return (rc)
        End If

        For i = 0 To DATA_C001T_CIN_CH_IDX_LAST
            ' Passes the global control-input index so that reserved event triggers are found for
            ' the right input.
            WriteMixCtrlCIn(i + cinidx, bw, sdat.Cins.Item(i + cinidx))
            WriteFillByteData(bw, DATA_C001T_CIN_DETAIL_SIZE)
            WriteFillByteData(bw, DATA_C001T_CIN_DUMMY_SIZE)

        Next i

        For i = 0 To DATA_C001T_COUT_CH_IDX_LAST
            WriteMixCtrlOut(bw, sdat.Couts.Item(i + coutidx))
            WriteFillByteData(bw, DATA_C001T_COUT_DETAIL_SIZE)
            WriteFillByteData(bw, DATA_C001T_COUT_DUMMY_SIZE)
        Next i

        rc = NORMAL_END
        Return (rc)
    End Function

    ''' <summary>
    ''' Mirror of ReadMixZp001t, with the reserved and boundary bytes of each record written as
    ''' zeros.
    ''' </summary>
    Private Function WriteMixZp001t(ByVal slotno As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)
        WriteFillByteData(bw, MODULE_ZP_001T_NEW)

        chidx = sdat.SlotSetInputChIndex(slotno - 1)
        If (chidx + 0) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        For sceneidx = 0 To SCENE_NO_MAX - 1
            For i = 0 To DATA_ZP001T_IN_CH_IDX_LAST
                WriteZp001tPrm(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
                WriteFillByteData(bw, DATA_ZP001T_IN_DETAIL_SIZE)
                WriteFillByteData(bw, DATA_ZP001T_IN_DUMMY_SIZE)
            Next i
        Next sceneidx

        For i = 0 To DATA_ZP001T_IN_CH_IDX_LAST
            WriteZp001tPrm(bw, sdat.Inputs.Item(i + stlidx))
            WriteFillByteData(bw, DATA_ZP001T_IN_DETAIL_SIZE)
            WriteFillByteData(bw, DATA_ZP001T_IN_DUMMY_SIZE)
        Next i

        rc = NORMAL_END
        Return (rc)
    End Function

    ''' <summary>
    ''' Writes the RC-001 area in file position order. MakeRmInfoTable maps each position (RmId - 1)
    ''' to its entry in sdat.Rms and marks whether that entry is a present remote. Then the 3-byte
    ''' common entries, and after them the switch and volume records, are written position by
    ''' position. This reverses the packing done by ReadMixRmCmn and ReadMixRmIn.
    ''' </summary>
    Private Function WriteMixRc001(ByVal slotno As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim rmNoIdx As Integer
        Dim rmInfo(RM_NUM_IDX_MAX, 1) As Integer
        Dim rmNo As Integer

        rc = ABNORMAL_END
        If slotno < 1 Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)
        MakeRmInfoTable(rmInfo)

        For rmNoIdx = 0 To RM_NUM_IDX_MAX
            WriteMixRmCmn(rmNoIdx, rmInfo, bw, sdat.Rms)
        Next

        For rmNoIdx = 0 To RM_NUM_IDX_MAX
            rmNo = rmInfo(rmNoIdx, 0)
            WriteMixRmIn(rmNo, bw, sdat)
        Next

        rc = NORMAL_END

        Return (rc)
    End Function

    Private Sub WriteMixCtrlIn(ByRef bw As BinaryWriter, ByRef sdat As ClassCinData)
        Dim dat1, dat2, dat3 As Integer
        Dim syncoutsw, syncoutch As Integer

        With sdat
            dat1 = .Use
            If .Use = 1 Then
                dat2 = .Selection
                dat3 = 0
            Else
                dat2 = 0
                dat3 = .Selection
            End If

            bw.Write(CByte(dat1))
            bw.Write(CByte(dat2))
            bw.Write(CByte(dat3))

            dat1 = .VolStep
            bw.Write(CByte(dat1))

            syncoutsw = ChangeSyncOutSwW(.SyncOut)
            syncoutch = ChangeSyncOutChW(.SyncOut)
            bw.Write(CByte(syncoutsw))
            bw.Write(CByte(syncoutch))
        End With
    End Sub

    ''' <summary>
    ''' Writes a 6-byte control-input record. For an unused control input, a paging event that uses
    ''' it as a trigger puts the number returned by CheckReservedCinEventTrigger into the second
    ''' byte. Otherwise, an event that uses it as a busy input makes the use byte BUSY_IN_A with the
    ''' returned number. In this way links defined on the event side are written into the control
    ''' input's own record.
    ''' </summary>
    Private Sub WriteMixCtrlCIn(ByVal cinidx As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassCinData)
        Dim dat1, dat2, dat3 As Integer
        Dim syncoutsw, syncoutch As Integer
        Dim trgNo As Integer = 0

        With sdat
            dat1 = .Use
            Select Case dat1
                Case 1, CIN_USE_BUSY_IN_A
                    dat2 = .Selection
                    dat3 = 0
                    bw.Write(CByte(dat1))
                    bw.Write(CByte(dat2))
                    bw.Write(CByte(dat3))

                Case CIN_USE_NONE
                    If m_SetData.CheckReservedCinEventTrigger(cinidx, trgNo) = True Then
                        dat2 = trgNo
                        dat3 = 0
                        bw.Write(CByte(dat1))
                        bw.Write(CByte(dat2))
                        bw.Write(CByte(dat3))
                    ElseIf m_SetData.CheckReservedCinEventBusyInput(cinidx, trgNo) = True Then
                        dat1 = CIN_USE_BUSY_IN_A
                        dat2 = trgNo
                        dat3 = 0
                        bw.Write(CByte(dat1))
                        bw.Write(CByte(dat2))
                        bw.Write(CByte(dat3))
                    Else
                        dat2 = 0
                        dat3 = .Selection
                        bw.Write(CByte(dat1))
                        bw.Write(CByte(dat2))
                        bw.Write(CByte(dat3))
                    End If

                ' Uses 6 and 7 carry no selection, so both selection bytes are 0.
                Case 6, 7
                    dat2 = 0
                    dat3 = 0
                    bw.Write(CByte(dat1))
                    bw.Write(CByte(dat2))
                    bw.Write(CByte(dat3))

                Case Else
                    dat2 = 0
                    dat3 = .Selection
                    bw.Write(CByte(dat1))
                    bw.Write(CByte(dat2))
                    bw.Write(CByte(dat3))
            End Select

            dat1 = .VolStep
            bw.Write(CByte(dat1))

            syncoutsw = ChangeSyncOutSwW(.SyncOut)
            syncoutch = ChangeSyncOutChW(.SyncOut)
            bw.Write(CByte(syncoutsw))
            bw.Write(CByte(syncoutch))
        End With
    End Sub

    ''' <summary>
    ''' The same 6-byte record for a ZM control input. Here the use byte is written first in every
    ''' case, and an unused input with a reserved event trigger writes that trigger in the second
    ''' byte.
    ''' </summary>
    Private Sub WriteMixCtrlZmIn(ByVal zminidx As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassCinData)
        Dim dat1, dat2, dat3 As Integer
        Dim syncoutsw, syncoutch As Integer
        Dim trgNo As Integer = 0

        With sdat
            dat1 = .Use
            bw.Write(CByte(dat1))
            Select Case dat1
                Case 1
                    dat2 = .Selection
                    dat3 = 0
                    bw.Write(CByte(dat2))
                    bw.Write(CByte(dat3))
                Case CIN_USE_NONE
                    If m_SetData.CheckReservedZminEventTrigger(zminidx, trgNo) = True Then
                        dat2 = trgNo
                        dat3 = 0
                        bw.Write(CByte(dat2))
                        bw.Write(CByte(dat3))
                    Else
                        dat2 = 0
                        dat3 = 0
                        bw.Write(CByte(dat2))
                        bw.Write(CByte(dat3))
                    End If
                Case 6, 7
                    dat2 = 0
                    dat3 = 0
                    bw.Write(CByte(dat2))
                    bw.Write(CByte(dat3))
                Case Else
                    dat2 = 0
                    dat3 = .Selection
                    bw.Write(CByte(dat2))
                    bw.Write(CByte(dat3))
            End Select

            dat1 = .VolStep
            bw.Write(CByte(dat1))

            syncoutsw = ChangeSyncOutSwW(.SyncOut)
            syncoutch = ChangeSyncOutChW(.SyncOut)
            bw.Write(CByte(syncoutsw))
            bw.Write(CByte(syncoutch))
        End With
    End Sub

    ''' <summary>
    ''' Mirror of ReadMixCtrlOut: for point-contact use the selection goes into the second byte, and
    ''' for any other use into the third.
    ''' </summary>
    Private Sub WriteMixCtrlOut(ByRef bw As BinaryWriter, ByRef sdat As ClassCoutData)
        Dim dat1, dat2, dat3 As Integer

        With sdat
            dat1 = .Use
            If dat1 = COUT_USE_POINT_CONTACT Then
                dat2 = .Selection
                dat3 = 0
            Else
                dat2 = 0
                dat3 = .Selection
            End If
            bw.Write(CByte(dat1))
            bw.Write(CByte(dat2))
            bw.Write(CByte(dat3))
        End With

    End Sub
    Private Sub WriteMixPowerOn(ByRef bw As BinaryWriter, ByRef sdat As ClassScenesData)
        With sdat
            bw.Write(CByte(.PowerOn))
        End With
    End Sub

    Private Sub WriteMixAttenuate(ByRef bw As BinaryWriter, ByRef sdat As ClassInputsData)
        With sdat
            bw.Write(CByte(.NomAttenuation))
        End With
    End Sub

    ''' <summary>
    ''' Each Boolean goes out through BinaryWriter.Write(Boolean) as one byte, which ReadMixPaging
    ''' reads back with CBool.
    ''' </summary>
    Private Sub WriteMixPaging(ByRef bw As BinaryWriter, ByRef sdat As ClassPagingData)
        Dim i As Integer
        Dim dat As Integer
        Dim syncoutsw, syncoutch As Integer

        With sdat
            bw.Write(.OnOff)
            dat = .Input
            bw.Write(CByte(dat))
            dat = .Trigger
            bw.Write(CByte(dat))
            For i = 0 To PAGING_ZONE_NO_MAX
                dat = sdat(i)
                bw.Write(CByte(dat))
            Next i

            syncoutsw = ChangeSyncOutSwW(.SyncOut)
            syncoutch = ChangeSyncOutChW(.SyncOut)
            bw.Write(CByte(syncoutsw))
            bw.Write(CByte(syncoutch))

            bw.Write(.Disable)
            For i = 0 To OUTPUT_CH_NO_MAX
                dat = .Output(i)
                bw.Write(CByte(dat))
            Next i
        End With

    End Sub

    ''' <summary>
    ''' Only the first channel of each pair is stored, and ReadMixStLink copies it to both channels.
    ''' </summary>
    Private Sub WriteMixStLink(ByRef bw As BinaryWriter, ByRef sdat As ClassSetData)
        With sdat
            bw.Write(.Inputs.StereoLink(CH_IDX_MIN))
            bw.Write(.Inputs.StereoLink(CH_IDX_3))
            bw.Write(.Inputs.StereoLink(CH_IDX_5))
            bw.Write(.Inputs.StereoLink(CH_IDX_7))
            bw.Write(.Outputs.StereoLink(CH_IDX_MIN))
            bw.Write(.Outputs.StereoLink(CH_IDX_3))
            bw.Write(.Outputs.StereoLink(CH_IDX_5))
            bw.Write(.Outputs.StereoLink(CH_IDX_7))
        End With
    End Sub

    ''' <summary>
    ''' Nothing becomes an empty name, and spaces become underscores. Because sdat is ByRef, the
    ''' change also reaches the caller's variable or property. The name goes into a
    ''' NAME_SCENE_NO_MAX-byte buffer, the fixed field size that ReadStringData reads.
    ''' </summary>
    Private Sub WriteMixSceneName(ByRef bw As BinaryWriter, ByRef sdat As String)
        Dim datbuf(NAME_SCENE_NO_MAX - 1) As Byte

        If sdat Is Nothing Then
            sdat = ""
        ElseIf sdat.Length <> 0 Then
            sdat = Replace(sdat, " ", "_")
        End If

        ConvStringBytes(sdat, datbuf, NAME_SCENE_NO_MAX)

        bw.Write(datbuf)

    End Sub

    Private Sub WriteMixGroup(ByRef bw As BinaryWriter, ByRef sdat As ClassPagingZoneData)
        Dim i As Integer

        With sdat
            For i = 0 To DATA_EACH_MAX
                bw.Write(sdat(i))
            Next i
        End With
    End Sub

    Private Sub WriteMixDucker(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        Dim dat As Integer

        With sdat.Ducker
            bw.Write(.OnOff)
            dat = .Priority
            bw.Write(CByte(dat))
            dat = .Depth
            bw.Write(CByte(dat))
        End With

    End Sub

    Private Sub WriteMixVox(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        Dim dat As Integer

        With sdat.D001
            bw.Write(.Vox.OnOff)
            dat = .Vox.Sensitivity
            bw.Write(CByte(dat))
        End With
    End Sub

    Private Sub WriteMixVoxOnSet(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        Dim dat As Integer
        With sdat.D001
            bw.Write(True)
            dat = .Vox.Sensitivity
            bw.Write(CByte(dat))
        End With
    End Sub

    Private Sub WriteMixNom(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        With sdat
            bw.Write(.Nom.OnOff)
        End With
    End Sub

    ''' <summary>
    ''' Writes a fixed 0 byte, which ReadMixAplInfo drops.
    ''' </summary>
    Private Sub WriteMixAplInfo(ByRef bw As BinaryWriter, ByRef sdat As ClassSetData)
        bw.Write(CByte(0))

    End Sub

    Private Sub WriteMixPrioRank(ByRef bw As BinaryWriter, ByRef sdat As ClassInputsData)
        Dim dat As Integer

        With sdat
            dat = .PriorityLevel
            bw.Write(CByte(dat))
        End With
    End Sub

    Private Sub WriteMixPagingPriority(ByRef bw As BinaryWriter, ByVal pri As Integer)
        bw.Write(CByte(pri))
    End Sub

    Private Sub WriteMixPagingDucker(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        With sdat
            bw.Write(CByte(.Ducker.Depth))
        End With
    End Sub

    ''' <summary>
    ''' Writes a fixed zero block of 2 + OUTPUT_CH_NO_MAX + 1 bytes; the input's own values are not
    ''' written.
    ''' </summary>
    Private Sub WriteMixPagingInCmn(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        Dim i As Integer

        With sdat
            bw.Write(CByte(0))
            bw.Write(CByte(0))
            For i = 0 To OUTPUT_CH_NO_MAX
                bw.Write(CByte(0))
            Next i
        End With
    End Sub

    ''' <summary>
    ''' The mute byte is always OUTPUT_GAIN_MUTE, followed by the output's paging volume.
    ''' </summary>
    Private Sub WriteMixPagingOutCmn(ByRef bw As BinaryWriter, ByRef sdat As ClassOutputData)
        Dim dat As Integer

        With sdat
            bw.Write(CByte(OUTPUT_GAIN_MUTE))
            dat = .Volume.Level
            bw.Write(CByte(dat))
        End With
    End Sub

    Private Sub WriteMixPagingZp(ByRef bw As BinaryWriter, ByRef sdat As ClassZpModulePagingData)
        Dim dat As Integer

        With sdat
            dat = .PagingTime
            bw.Write(CByte(dat))
            dat = .PagingMode
            bw.Write(CByte(dat))
        End With
    End Sub
    'ver2 Paging Eventの仕様が変わった
    Private Sub WriteMixPagingEvent(ByRef bw As BinaryWriter, ByRef sdat As ClassEventData, ByVal version As Integer)
        '--- ver.2 ---
        Dim i As Integer
        ' Writes one fixed-length paging-event record, the counterpart of ReadMixPagingEvent. It
        ' holds a used flag, the 0-based input, the trigger type with two parameters, one byte per
        ' zone, the lowest set sync output, and a busy-in flag with its 0-based control input. The
        ' version argument does not change the layout.
        Dim inputno As Integer = 0
        Dim zpno As Integer = 0
        Dim cinno As Integer = 0
        Dim zmidx As Integer = 0
        Dim zmnoidx As Integer = 0
        Dim swidx As Integer = 0
        Dim rmidx As Integer = 0
        Dim rmnoidx As Integer = 0
        Dim syncdat As Integer = 0
        Dim syncsw As Integer = 0
        Dim zminidx As Integer = 0
        Dim busyinonoff As Integer = 0

        With sdat
            ' An unused event writes zeros only; Input is written as it stands, which is NOT_USED
            ' here.
            If .Input = NOT_USED Then
                bw.Write(CByte(NOT_USED))
                bw.Write(CByte(.Input))
                bw.Write(CByte(NOT_USED))
                bw.Write(CByte(NOT_USED))
                bw.Write(CByte(NOT_USED))
                For i = 0 To DATA_EACH_MAX
                    bw.Write(CByte(NOT_USED))
                Next
                bw.Write(CByte(NOT_USED))
                bw.Write(CByte(NOT_USED))
                bw.Write(CByte(NOT_USED))
                bw.Write(CByte(NOT_USED))
            Else
                bw.Write(CByte(STS_ON))
                inputno = .Input - 1
                bw.Write(CByte(inputno))

                Select Case .Trigger
                    Case CIN_TRIGGER_NONE
                        bw.Write(CByte(TRIGGER_NONE))
                        bw.Write(CByte(NOT_USED))
                        bw.Write(CByte(NOT_USED))
                    ' The VOX parameters come from the input's paging trigger settings, not from
                    ' the input's own VOX block.
                    Case CIN_TRIGGER_VOX
                        bw.Write(CByte(TRIGGER_VOX))
                        bw.Write(CByte(GetVoxOnOff(inputno)))
                        'ver2 Voxのスレッショールドレベルを保存するようにする
                        bw.Write(CByte(GetVoxSensitivity(inputno)))
                    Case CIN_TRIGGER_ZP_ON
                        bw.Write(CByte(TRIGGER_ZP))
                        bw.Write(CByte(0))
                        bw.Write(CByte(NOT_USED))
                    Case CIN_TRIGGER_ZP_OFF
                        bw.Write(CByte(TRIGGER_ZP))
                        bw.Write(CByte(1))
                        bw.Write(CByte(NOT_USED))
                    ' Zone-group triggers write parameter 2 and the offset from ZP_GROUP1.
                    ' Example: ZP_GROUP1 + 3 writes 2 and 3.
                    Case CIN_TRIGGER_ZP_BZ_ON To CIN_TRIGGER_CIN_A - 1
                        bw.Write(CByte(TRIGGER_ZP))
                        bw.Write(CByte(2))
                        zpno = .Trigger - CIN_TRIGGER_ZP_BZ_ON
                        bw.Write(CByte(zpno))
                    Case CIN_TRIGGER_CIN_A To CIN_TRIGGER_ZM_A_BUSY_IN_A - 1
                        bw.Write(CByte(TRIGGER_CIN))
                        cinno = .Trigger - CIN_TRIGGER_CIN_A
                        bw.Write(CByte(cinno))
                        bw.Write(CByte(NOT_USED))
                    ' ZM busy-in triggers are split into a remote index and a switch index by
                    ' GetZmNoSwNo, the inverse of GetZmTriggerNo used on read.
                    Case CIN_TRIGGER_ZM_A_BUSY_IN_A To CIN_TRIGGER_RM_SW_D_1_S1 - 1
                        bw.Write(CByte(TRIGGER_ZM9001_ZM9002))
                        zmidx = .Trigger - CIN_TRIGGER_ZM_A_BUSY_IN_A
                        GetZmNoSwNo(zmidx, zmnoidx, swidx)
                        bw.Write(CByte(zmnoidx))
                        bw.Write(CByte(swidx))
                    ' For remote-switch triggers up to RM16SW8, the offset is remote * RM_SW_MAX +
                    ' switch; GetRmNoSwNo splits it.
                    Case CIN_TRIGGER_RM_SW_D_1_S1 To enumTRIGGER.RM16SW8
                        bw.Write(CByte(TRIGGER_ZM9011_ZM9014))
                        rmidx = .Trigger - CIN_TRIGGER_RM_SW_D_1_S1
                        GetRmNoSwNo(rmidx, rmnoidx, swidx)
                        bw.Write(CByte(rmnoidx))
                        bw.Write(CByte(swidx))
                End Select

                For i = 0 To DATA_EACH_MAX
                    bw.Write(sdat(i))
                Next

                ' Only the lowest set sync output is written here; the version-1 sync block
                ' carries all of them as bits. With none set, the pair is 0, 0.
                For i = 0 To CIN_TRIGGER - 1
                    If .SyncOut(i) = True Then
                        syncdat = STS_ON
                        syncsw = i
                        Exit For
                    End If
                Next i
                bw.Write(CByte(syncdat))
                bw.Write(CByte(syncsw))

                'BusyInのトリガーかチェックする
                busyinonoff = NOT_USED
                cinno = NOT_USED
                ' A busy input is written only for ZM triggers whose ZM control input is unused
                ' (GetBusyInOnOff). BusyInput 1 to 12 goes out 0-based, and 0 turns the flag off.
                If (.Trigger >= CIN_TRIGGER_ZM_A_BUSY_IN_A) And _
                (.Trigger <= CIN_TRIGGER_RM_SW_D_1_S1 - 1) Then
                    zminidx = .Trigger - CIN_TRIGGER_ZM_A_BUSY_IN_A
                    busyinonoff = GetBusyInOnOff(m_SetData.Remotes.ZmCins.Item(zminidx).Use)
                    If busyinonoff = STS_ON Then

                        Select Case .BusyInput
                            Case 0
                                busyinonoff = STS_OFF
                                cinno = NOT_USED
                            Case 1 To 12
                                cinno = .BusyInput - 1
                            Case Else
                        End Select
                    Else
                        busyinonoff = STS_OFF
                        cinno = NOT_USED
                    End If
                End If
                bw.Write(CByte(busyinonoff))
                bw.Write(CByte(cinno))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the flag and bit fields that ReadMixSyncOut reads: flag 1 when any of the CIN_TRIGGER
    ''' sync outputs is set, then outputs 0-3 as bits 0-3 and outputs 4-11 as bits 0-7. Example:
    ''' outputs 1 and 5 set give 1, &amp;H02, &amp;H02. An unused event gives three zeros.
    ''' </summary>
    Private Sub WriteMixPagingSyncOut(ByRef bw As BinaryWriter, ByRef sdat As ClassEventData)
        Dim i As Integer
        Dim dat_wk As Byte = 0
        Dim syncout As Byte = 0
        Dim syncsiz As Integer = 0

        With sdat
            If .Input = NOT_USED Then
                bw.Write(CByte(NOT_USED))
                bw.Write(CByte(NOT_USED))
                bw.Write(CByte(NOT_USED))
            Else
                For i = 0 To CIN_TRIGGER - 1
                    If .SyncOut(i) = True Then
                        syncsiz = STS_ON
                        Exit For
                    End If
                Next i
                bw.Write(CByte(syncsiz))

                For i = 0 To 3
                    If .SyncOut(i) = True Then
                        dat_wk = dat_wk Or (2 ^ i)
                    Else
                        dat_wk = dat_wk And (Not (2 ^ i))
                    End If
                Next i
                bw.Write(dat_wk)

                For i = 0 To 7
                    If .SyncOut(i + 4) = True Then
                        syncout = syncout Or (2 ^ i)
                    Else
                        syncout = syncout And (Not (2 ^ i))
                    End If
                Next
                bw.Write(syncout)
            End If

        End With
    End Sub

    Private Sub WriteMixRmCmn(ByVal rmAdrIdx As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassRmsData)
        Dim rmType As ClassRmData

        rmType = sdat(rmAdrIdx)
        With sdat
            If (rmAdrIdx + 1) > .RmNum Then
                bw.Write(CByte(RM_TYPE_NONE))
                bw.Write(CByte(0))
                bw.Write(CByte(ChangeRmSwSelectionSystem(.SelectionSystem)))
            Else
                bw.Write(CByte(rmType.RmType.Type + 1))
                bw.Write(CByte(rmType.RmId - 1))        ' 0 start
                bw.Write(CByte(ChangeRmSwSelectionSystem(.SelectionSystem)))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes one position's 3-byte entry: the type plus 1 (or RM_TYPE_NONE for an empty position),
    ''' the address RmId - 1, and the shared selection-system code. locateFlag is 1 only for entries
    ''' below RmNum, that is, present remotes.
    ''' </summary>
    Private Sub WriteMixRmCmn(ByVal rmNoIdx As Integer, ByVal arry As Integer(,), ByRef bw As BinaryWriter, ByRef sdat As ClassRmsData)
        Dim rmAdrIdx As Integer
        Dim locateFlag As Integer
        Dim rmType As ClassRmData

        rmAdrIdx = arry(rmNoIdx, 0)
        locateFlag = arry(rmNoIdx, 1)

        rmType = sdat(rmAdrIdx)
        With sdat
            If locateFlag <> 1 Then
                bw.Write(CByte(RM_TYPE_NONE))
                bw.Write(CByte(rmType.RmId - 1))        ' 0 start
                bw.Write(CByte(ChangeRmSwSelectionSystem(.SelectionSystem)))
            Else
                bw.Write(CByte(rmType.RmType.Type + 1))
                bw.Write(CByte(rmType.RmId - 1))        ' 0 start
                bw.Write(CByte(ChangeRmSwSelectionSystem(.SelectionSystem)))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the switch record and then the volume record of entry rmNoIdx, the order ReadMixRmIn
    ''' reads.
    ''' </summary>
    Friend Sub WriteMixRmIn(ByVal rmNoIdx As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData)
        WriteMixRmSw(rmNoIdx, bw, sdat)
        WriteMixRmVolume(rmNoIdx, bw, sdat.Rms)
    End Sub

    ''' <summary>
    ''' Writes each switch's factor byte followed by its 8 detail bytes. Each Get* helper resets all
    ''' 8 detail bytes before filling them in the reused buffer.
    ''' </summary>
    Private Sub WriteMixRmSw(ByVal rmNoIdx As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData)
        Dim swNoIdx As Integer
        Dim detail(RC001_SW_DETAIL_SIZE - 1) As Byte
        Dim factorType As Integer
        Dim i As Integer

        With sdat.Rms(rmNoIdx)
            For swNoIdx = 0 To RM_SW_IDX_MAX
                If CheckRmSw(rmNoIdx, swNoIdx, sdat.Rms) = False Then
                    bw.Write(CByte(0))
                    GetRmSwNone(rmNoIdx, swNoIdx, sdat.Rms, detail)
                Else
                    factorType = ChangeRmSwFactor(rmNoIdx, swNoIdx, sdat.Rms)
                    bw.Write(CByte(factorType))
                    Select Case factorType
                        Case FACTOR_SCENE_CHANGE
                            GetRmSwSceneNo(rmNoIdx, swNoIdx, sdat.Rms, detail)
                        Case FACTOR_CROSS_POINT_CHANGE
                            GetRmSwCrossPointOnOff(rmNoIdx, swNoIdx, sdat.Rms, detail)
                        Case FACTOR_PAGING_SWITCH
                            GetRmSwPagingEventNoIdx(rmNoIdx, swNoIdx, sdat.Events, detail)
                        Case FACTOR_POINT_CONTACT_SWITCH
                            GetRmSwCout(rmNoIdx, swNoIdx, sdat.Rms, detail)
                    End Select

                End If

                For i = LBound(detail) To UBound(detail)
                    bw.Write(detail(i))
                Next
            Next
        End With
    End Sub


    ''' <summary>
    ''' Mirror of ReadMixRmVolume. ZM-9011/9013 get a zero block of the same length, and -1 (True)
    ''' allocation flags are written as 1.
    ''' </summary>
    Private Sub WriteMixRmVolume(ByVal rmNoIdx As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassRmsData)
        Dim i As Integer

        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    bw.Write(CByte(0))
                    For i = 0 To RM_VOLUME_MAX - 1
                        bw.Write(CByte(0))
                    Next i
                    bw.Write(CByte(0))
                Case RM_TYPE_ZM_9012
                    bw.Write(CByte(.RmType.Zm9012.InOutVolumeSelect))
                    For i = 0 To RM_VOLUME_MAX - 1
                        If i > ZM_9012_VOLUME_CH_IDX_MAX Then
                            bw.Write(CByte(0))
                        Else
                            If .RmType.Zm9012(i) = -1 Then
                                bw.Write(CByte(ZM_9012_ALLOC_ON))         ' Busy-InのLEDをｽｲｯﾁ連動
                            Else
                                bw.Write(CByte(ZM_9012_ALLOC_OFF))
                            End If
                        End If
                    Next i
                    bw.Write(CByte(.RmType.Zm9012.AllocVolLed))
                Case RM_TYPE_ZM_9013
                    bw.Write(CByte(0))
                    For i = 0 To RM_VOLUME_MAX - 1
                        bw.Write(CByte(0))
                    Next i
                    bw.Write(CByte(0))
                Case RM_TYPE_ZM_9014
                    bw.Write(CByte(.RmType.Zm9014.InOutVolumeSelect))
                    For i = 0 To RM_VOLUME_MAX - 1
                        If i > ZM_9014_VOLUME_CH_IDX_MAX Then
                            bw.Write(CByte(0))
                        Else
                            If .RmType.Zm9014.AllocVolSel(i) = -1 Then
                                bw.Write(CByte(ZM_9012_ALLOC_ON))         ' Busy-InのLEDをｽｲｯﾁ連動
                            Else
                                bw.Write(CByte(ZM_9012_ALLOC_OFF))
                            End If
                        End If
                    Next i
                    bw.Write(CByte(.RmType.Zm9014.AllocVolLed))
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Builds the position table that WriteMixRc001 uses. Row RmId - 1 gets the Rms entry index in
    ''' column 0 and, in column 1, 1 when that entry is among the first RmNum (present) remotes.
    ''' Rows start as -1 / NOT_USED and are filled only through RmId, so each RmId from 1 to the
    ''' table length should occur once. Example: Rms(0).RmId = 3 with RmNum 1 makes row 2 (0, 1).
    ''' </summary>
    Friend Sub MakeRmInfoTable(ByRef arry As Integer(,))
        Dim i As Integer

        For i = LBound(arry) To UBound(arry)
            arry(i, 0) = -1
            arry(i, 1) = NOT_USED
        Next i

        For i = LBound(arry) To UBound(arry)
            arry(m_SetData.Rms(i).RmId - 1, 0) = i
            If i < m_SetData.Rms.RmNum Then
                arry(m_SetData.Rms(i).RmId - 1, 1) = 1
            End If
        Next i
    End Sub

    ''' <summary>
    ''' Writes A9000_IDENTIFIER in MODULE_ANALOG_IN bytes, the SettingVersion byte and a 0 byte.
    ''' Module areas start with the same header, which ReadRomInfoSkip consumes.
    ''' </summary>
    Private Sub WriteRomInfo(ByRef bw As BinaryWriter, ByRef sdat As ClassSetData)
        Dim data(MODULE_ANALOG_IN - 1) As Byte

        With sdat
            ConvStringBytes(A9000_IDENTIFIER, data, MODULE_ANALOG_IN)
            bw.Write(data)
            bw.Write(CByte(sdat.SettingVersion))
            bw.Write(CByte(0))

        End With

    End Sub

    ''' <summary>
    ''' Writes the base unit's code first, then one code per slot. ChangeModuleW writes an empty
    ''' slot as MODULE_ANALOG_IN; the flag that WriteAlModule writes tells it apart from an
    ''' analog-input slot.
    ''' </summary>
    Private Sub WriteModInfo(ByRef bw As BinaryWriter, ByRef sdat As ClassSetData)
        Dim slt_id As Integer

        With sdat
            'A-9000に接続されているモジュールのタイプを保存する
            bw.Write(CByte(ChangeModuleW(SLOT_A9000)))

            For slt_id = SLOT_NO_MIN - 1 To SLOT_NO_MAX - 1
                bw.Write(CByte(ChangeModuleW(sdat(slt_id))))
            Next slt_id
        End With

    End Sub

    Private Sub WriteRemoteVol(ByRef bw As BinaryWriter, ByRef sdat As ClassRemoteData)
        Dim dat As Integer

        With sdat
            dat = .Use
            bw.Write(CByte(dat))
            dat = .Volume
            bw.Write(CByte(dat))
            dat = .ValidFor
            bw.Write(CByte(dat))
        End With

    End Sub

    ''' <summary>
    ''' Before each flag list comes a summary byte: STS_ON when every flag in the list is set, and
    ''' STS_OFF as soon as one is not. The password is then written as 4 bytes.
    ''' </summary>
    Private Sub WriteProtect(ByRef bw As BinaryWriter, ByRef sdat As ClassKeylockData)
        Dim datBuf(3) As Byte
        Dim dat As Byte
        Dim i As Integer

        With sdat
            bw.Write(CBool(.All))

            dat = OUTPUT_ALL_GROUP
            For i = 0 To DATA_EACH_MAX
                If sdat(i) = False Then
                    dat = OUTPUT_ALL_OFF
                    Exit For
                End If
            Next i
            bw.Write(dat)
            For i = 0 To DATA_EACH_MAX
                bw.Write(sdat(i))
            Next i

            dat = OUTPUT_ALL_GROUP
            For i = 0 To OUTPUT_CH_NO_MAX
                If .Output(i) = False Then
                    dat = OUTPUT_ALL_OFF
                    Exit For
                End If
            Next i
            bw.Write(dat)
            For i = 0 To OUTPUT_CH_NO_MAX
                bw.Write(.Output(i))
            Next i

            bw.Write(CBool(.Utility))
            bw.Write(CBool(.Power))

            ConvStringBytes(.Password, datBuf, 4)
            bw.Write(datBuf)
        End With
    End Sub

    ''' <summary>
    ''' The first byte is always 1, and ReadRs232c drops it.
    ''' </summary>
    Private Sub WriteRs232c(ByRef bw As BinaryWriter, ByRef sdat As ClassCommData)
        With sdat
            bw.Write(CByte(1))
            bw.Write(CByte(.Baudrate))
        End With
    End Sub

    ''' <summary>
    ''' Spaces become underscores. Since sdat is ByRef and the caller passes the name property, the
    ''' stored name is changed as well.
    ''' </summary>
    Private Sub WriteInName(ByRef bw As BinaryWriter, ByRef sdat As String)
        Dim data(NAME_INPUT_NO_MAX - 1) As Byte

        ' 要望対応
        sdat = Replace(sdat, " ", "_")
        ConvStringBytes(sdat, data, NAME_INPUT_NO_MAX)
        bw.Write(data)

    End Sub

    Private Sub WriteOutName(ByRef bw As BinaryWriter, ByRef sdat As String)
        Dim data(NAME_OUTPUT_NO_MAX - 1) As Byte

        ' 要望対応
        sdat = Replace(sdat, " ", "_")
        ConvStringBytes(sdat, data, NAME_OUTPUT_NO_MAX)
        bw.Write(data)
    End Sub

    Private Sub WriteVoxTime(ByRef bw As BinaryWriter, ByRef sdat As ClassInputsData)
        With sdat
            bw.Write(CByte(.VoxReleaseTime))
        End With
    End Sub

    ''' <summary>
    ''' Writes flag 1 only for analog-input slots and 0 for the base unit and all other slots, as
    ''' ReadAlModule expects.
    ''' </summary>
    Private Sub WriteAlModule(ByRef bw As BinaryWriter, ByRef sdat As ClassSetData)
        Dim slt_id As Integer

        With sdat
            bw.Write(CByte(ChangeAnalogModuleW(SLOT_A9000)))
            For slt_id = SLOT_NO_MIN - 1 To SLOT_NO_MAX - 1
                bw.Write(CByte(ChangeAnalogModuleW(sdat(slt_id))))
            Next slt_id
        End With
    End Sub

    ''' <summary>
    ''' Writes 3 + ANC_IDX_MAX + 1 zero bytes in the place ReadAncMonitorSetting skips.
    ''' </summary>
    Private Sub WriteAncMonitorSetting(ByRef bw As BinaryWriter, ByRef sdat As ClassSetData)
        Dim i As Integer

        bw.Write(CByte(0))
        bw.Write(CByte(0))
        bw.Write(CByte(0))
        For i = DATA_AN001_SLOT_NO_MIN To DATA_AN001_SLOT_NO_MAX
            bw.Write(CByte(0))
        Next i
    End Sub

    ''' <summary>
    ''' The mute byte is always INPUT_GAIN_MUTE, and ReadInCmn drops it.
    ''' </summary>
    Private Sub WriteInCmn(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        Dim i As Integer

        With sdat
            bw.Write(CByte(INPUT_GAIN_MUTE))
            bw.Write(CByte(.Volume.Level))
            For i = 0 To OUTPUT_CH_NO_MAX
                bw.Write(.CrossPoint(i))
            Next i
            For i = 0 To OUTPUT_CH_NO_MAX
                bw.Write(CByte(.CrossPoint.Level(i)))
            Next i
        End With
    End Sub

    Private Sub WriteDAnCmnD001(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        With sdat.D001
            bw.Write(.PhantomPower)
            bw.Write(CByte(.Sensitivity))
        End With
    End Sub

    Private Sub WriteDAnCmnAN001(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        With sdat.An001
            bw.Write(.PhantomPower)
            bw.Write(CByte(.Sensitivity))
        End With
    End Sub

    Private Sub WriteOutCmn(ByRef bw As BinaryWriter, ByRef sdat As ClassOutputData)
        With sdat
            bw.Write(CByte(OUTPUT_GAIN_MUTE))
            bw.Write(CByte(.Volume.Level))
        End With

    End Sub

    Private Sub WriteInPrm(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        With sdat.D001
            WriteAudTone(bw, .Tone)
            bw.Write(CBool(.Loudness.OnOff))
            WriteAudPeq(bw, .Eq)
            bw.Write(CByte(.Filter.Hpf))
            bw.Write(CByte(.Filter.Lpf))
            bw.Write(CByte(.Compressor.Depth))
        End With
    End Sub

    ''' <summary>
    ''' Same 9-byte order as ReadAn001tPrm: the on/off byte uses 0 for active, and the seventh byte
    ''' is the fixed &amp;HA.
    ''' </summary>
    Private Sub WriteAn001tPrm(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        Dim dumdata As Integer = &HA
        With sdat.An001
            bw.Write(CByte(ChangeAnOnW(.OnOff)))
            bw.Write(CByte(.Minimum))
            bw.Write(CByte(.Maxmum))
            bw.Write(CByte(.SampleTime))
            bw.Write(CByte(.GainRatio))
            bw.Write(CByte(.OutputCh))
            bw.Write(CByte(dumdata))
            bw.Write(CByte(ChangeMonitorOutSwW(.MonitorOut)))
            bw.Write(CByte(ChangeMonitorOutChW(.MonitorOut)))
        End With
    End Sub

    ''' <summary>
    ''' Three bytes, with the fixed 1 in the middle, which ReadZp001tPrm drops.
    ''' </summary>
    Private Sub WriteZp001tPrm(ByRef bw As BinaryWriter, ByRef sdat As ClassInputData)
        Dim dumdata As Integer = &H1

        With sdat.Zp001
            bw.Write(.PrepageTone)
            bw.Write(CByte(dumdata))
            bw.Write(CByte(.OperationMode))
        End With
    End Sub

    ''' <summary>
    ''' Same order as ReadOutPrm. The delay time is split into a switch byte and a time byte, both 0
    ''' when the delay is off.
    ''' </summary>
    Private Sub WriteOutPrm(ByRef bw As BinaryWriter, ByRef sdat As ClassOutputData)
        With sdat
            WriteAudTone(bw, .Tone)
            bw.Write(CBool(.Loudness.OnOff))
            bw.Write(CByte(.SpeakerEq))
            WriteAudPeq(bw, .Eq)
            bw.Write(CByte(.Filter.Hpf))
            bw.Write(CByte(.Filter.Lpf))
            bw.Write(CByte(.Compressor.Depth))
            bw.Write(CByte(ChangeDelayTimeSwW(sdat.Delay.Time)))
            bw.Write(CByte(ChangeDealyTimeTimeW(sdat.Delay.Time)))
        End With
    End Sub

    Private Sub WriteAudTone(ByRef bw As BinaryWriter, ByRef sdat As ClassToneData)
        With sdat
            bw.Write(CByte(.Bass))
            bw.Write(CByte(.Treble))
        End With
    End Sub

    Private Sub WriteAudPeq(ByRef bw As BinaryWriter, ByRef sdat As ClassEqData)
        Dim i As Integer

        With sdat
            bw.Write(.OnOff)
            For i = 0 To PEQ_BLOCK_NO_MAX
                bw.Write(CByte(sdat(i).Gain))
                bw.Write(CByte(sdat(i).Q))
                bw.Write(CByte(sdat(i).Freq))
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Writes len zero bytes; when len is 0 nothing is written.
    ''' </summary>
    Private Sub WriteFillByteData(ByRef bw As BinaryWriter, ByVal len As Integer)
        Dim i As Integer

        For i = 1 To len
            bw.Write(CByte(0))
        Next
    End Sub

    ''' <summary>
    ''' Area size for an editor slot type. Types without data, such as empty or analog-input slots,
    ''' get 0, so their areas are header only.
    ''' </summary>
    Friend Function GetSlotAreaSize(ByVal mdl As Integer) As Long
        Dim size As Long

        Select Case mdl
            Case SLOT_A9000
                size = SLOT_AREA_SIZE_A9000
            Case SLOT_D001T
                size = SLOT_AREA_SIZE_D001T
            Case SLOT_AN001T
                size = SLOT_AREA_SIZE_AN001T
            Case SLOT_T001T
                size = SLOT_AREA_SIZE_T001T
            Case SLOT_C001T
                size = SLOT_AREA_SIZE_C001T
            Case SLOT_ZP001T
                size = SLOT_AREA_SIZE_ZP001T
            Case SLOT_RC001
                size = SLOT_AREA_SIZE_RC001
            Case Else
                size = SLOT_AREA_SIZE_OTHER

        End Select

        Return (size)

    End Function

    ''' <summary>
    ''' Scene-image counterpart of GetSlotAreaSize; C-001T, RC-001 and types without data get 0.
    ''' </summary>
    Private Function GetSlotSceneAreaSize(ByVal mdl As Integer) As Long
        Dim size As Long

        Select Case mdl
            Case SLOT_A9000
                size = SLOT_AREA_SCENE_SIZE_A9000
            Case SLOT_D001T
                size = SLOT_AREA_SCENE_SIZE_D001T
            Case SLOT_AN001T
                size = SLOT_AREA_SCENE_SIZE_AN001T
            Case SLOT_T001T
                size = SLOT_AREA_SCENE_SIZE_T001T
            Case SLOT_C001T
                size = SLOT_AREA_SCENE_SIZE_C001T
            Case SLOT_ZP001T
                size = SLOT_AREA_SCENE_SIZE_ZP001T
            Case SLOT_RC001
                size = SLOT_AREA_SCENE_SIZE_RC001
            Case Else
                size = SLOT_AREA_SCENE_SIZE_OTHER
        End Select

        Return (size)
    End Function

    ''' <summary>
    ''' Only analog-input slots get flag 1, which ReadAlModule needs to tell them apart from empty
    ''' slots.
    ''' </summary>
    Friend Function ChangeAnalogModuleW(ByVal mdl As Integer) As Integer
        Dim wk As Integer

        Select Case mdl
            Case SLOT_ANALOG_IN
                wk = ANA_MODULE_OTHER
            Case Else
                wk = ANA_MODULE_NONE
        End Select

        Return (wk)
    End Function

    Friend Function ChangeAnOnW(ByVal bval As Boolean) As Integer
        Dim wk As Integer

        If bval = True Then
            wk = AN_ACTIVE
        Else
            wk = AN_BYPASS
        End If

        Return (wk)
    End Function

    ''' <summary>
    ''' Inverse of ChangeSyncOutR. SYNCOUT_PRM_NONE becomes switch 0, and any other value is a
    ''' channel with switch 1. Example: 5 gives switch 1 with ChangeSyncOutChW giving channel 5.
    ''' </summary>
    Friend Function ChangeSyncOutSwW(ByVal sync As Integer) As Integer
        Dim wksync As Integer

        If sync = SYNCOUT_PRM_NONE Then
            wksync = SYNCOUT_SW_OFF
        Else
            wksync = SYNCOUT_SW_ON
        End If

        Return (wksync)
    End Function

    Friend Function ChangeSyncOutChW(ByVal sync As Integer) As Integer
        Dim wksync As Integer

        If sync = SYNCOUT_PRM_NONE Then
            wksync = SYNCOUT_CH_OFF
        Else
            wksync = sync
        End If

        Return (wksync)
    End Function

    ''' <summary>
    ''' DELAYTIME_SW_OFF becomes switch 0 and time 0; any other delay becomes switch 1 with the
    ''' delay as the time byte.
    ''' </summary>
    Friend Function ChangeDelayTimeSwW(ByVal delayTime As Integer) As Integer
        Dim wkdly As Integer

        If delayTime = DELAYTIME_SW_OFF Then
            wkdly = SYNCOUT_SW_OFF
        Else
            wkdly = SYNCOUT_SW_ON
        End If

        Return (wkdly)
    End Function

    Friend Function ChangeDealyTimeTimeW(ByVal delayTime As Integer) As Integer
        Dim wkdly As Integer

        If delayTime = DELAYTIME_SW_OFF Then
            wkdly = SYNCOUT_CH_OFF
        Else
            wkdly = delayTime
        End If

        Return (wkdly)
    End Function

    ''' <summary>
    ''' 8 is the value ChangeMonitorOutR gives for switch off, so it is written back as switch 0,
    ''' channel 0; any other value becomes switch 1 with that channel.
    ''' </summary>
    Friend Function ChangeMonitorOutSwW(ByVal monitor As Integer) As Integer
        Dim wkmonitor As Integer

        If monitor = 8 Then
            wkmonitor = SYNCOUT_SW_OFF
        Else
            wkmonitor = SYNCOUT_SW_ON
        End If

        Return (wkmonitor)
    End Function

    Friend Function ChangeMonitorOutChW(ByVal monitor As Integer) As Integer
        Dim wkmonitor As Integer

        If monitor = 8 Then
            wkmonitor = SYNCOUT_CH_OFF
        Else
            wkmonitor = monitor
        End If

        Return (wkmonitor)
    End Function

    Private Function GetGateOnOff(ByVal chIdx As Integer) As Integer
        Return (STS_ON)
    End Function

    Private Function GetGateSensitivity(ByVal chIdx As Integer) As Integer
        Return (m_SetData.Inputs.Item(chIdx).D001.Vox.Sensitivity)
    End Function

    ''' <summary>
    ''' Reads the paging trigger settings in m_SetData, which ReadMixPagingEvent fills from
    ''' VOX-triggered events.
    ''' </summary>
    Private Function GetVoxOnOff(ByVal chIdx As Integer) As Integer
        Dim rtn As Integer

        If m_SetData.Pagings.TriggerOnOff(chIdx) = False Then
            rtn = STS_OFF
        Else
            rtn = STS_ON
        End If

        Return (rtn)
    End Function

    Private Function GetVoxSensitivity(ByVal chIdx As Integer) As Integer
        Return (m_SetData.Pagings.TriggerThreshold(chIdx))
    End Function

    ''' <summary>
    ''' Gives each ZM-9001/9002 remote a consecutive range of switch offsets, sized by its type's
    ''' switch count, in remote order. It then returns the remote whose range holds zmIdx, and the
    ''' offset within that range. Example: if remote 0 is a ZM-9001, offsets 0 to
    ''' ZM_9001_SWITCH_IDX_MAX belong to it, and the next offset is switch 0 of remote 1.
    ''' </summary>
    Private Sub GetZmNoSwNo(ByVal zmIdx As Integer, ByRef zmNoIdx As Integer, _
                            ByRef swNoIdx As Integer)
        Dim cnt As Integer
        Dim swCnt As Integer
        Dim swIdx(ZM9001_9002_NO_MAX, 1) As Integer

        cnt = 0
        swCnt = 0

        zmNoIdx = 0
        swNoIdx = 0
        For cnt = 0 To ZM9001_9002_NO_MAX
            Select Case m_SetData.Remotes(cnt).Use
                Case CIN_REMOTE_USE_ZM9001
                    swIdx(cnt, 0) = swCnt
                    swIdx(cnt, 1) = swCnt + ZM_9001_SWITCH_IDX_MAX
                    swCnt = swCnt + ZM_9001_SWITCH_IDX_MAX + 1
                Case CIN_REMOTE_USE_ZM9002
                    swIdx(cnt, 0) = swCnt
                    swIdx(cnt, 1) = swCnt + ZM_9002_SWITCH_IDX_MAX
                    swCnt = swCnt + ZM_9002_SWITCH_IDX_MAX + 1
            End Select

            If zmIdx >= swIdx(cnt, 0) AndAlso _
            zmIdx <= swIdx(cnt, 1) Then
                zmNoIdx = cnt
                swNoIdx = zmIdx - swIdx(cnt, 0)
                Exit For
            End If
        Next cnt

    End Sub

    ''' <summary>
    ''' Inverse of GetZmNoSwNo. Switches of the first remote follow ZMIN1 directly. Those of the
    ''' last remote are shifted by the first remote's switch count, chosen by its type. Any other
    ''' remote index gives NOT_USED.
    ''' </summary>
    Private Function GetZmTriggerNo(ByVal zmNoIdx As Integer, ByVal swNoIdx As Integer) As Integer
        Dim rtn As Integer

        rtn = NOT_USED
        Select Case zmNoIdx
            Case ZM9001_9002_NO_MIN
                rtn = swNoIdx + CIN_TRIGGER_ZM_A_BUSY_IN_A
            Case ZM9001_9002_NO_MAX
                Select Case m_SetData.Remotes(ZM9001_9002_NO_MIN).Use
                    Case CIN_REMOTE_USE_ZM9001
                        rtn = ZM_9001_SWITCH_IDX_MAX + 1 + swNoIdx + CIN_TRIGGER_ZM_A_BUSY_IN_A
                    Case CIN_REMOTE_USE_ZM9002
                        rtn = ZM_9002_SWITCH_IDX_MAX + 1 + swNoIdx + CIN_TRIGGER_ZM_A_BUSY_IN_A
                    Case Else
                        rtn = swNoIdx + CIN_TRIGGER_ZM_A_BUSY_IN_A
                End Select
        End Select

        Return (rtn)
    End Function

    ''' <summary>
    ''' Splits a flat remote-switch offset into remote = offset \ RM_SW_MAX and switch = offset Mod
    ''' RM_SW_MAX. Example: 2 * RM_SW_MAX + 3 gives remote 2, switch 3.
    ''' </summary>
    Private Sub GetRmNoSwNo(ByVal rmIdx As Integer, ByRef rmNoIdx As Integer, ByRef swNoIdx As Integer)
        rmNoIdx = 0
        swNoIdx = 0

        rmNoIdx = CInt(Math.Floor((rmIdx / RM_SW_MAX)))
        swNoIdx = rmIdx Mod RM_SW_MAX
    End Sub


    ''' <summary>
    ''' Inverse of GetRmNoSwNo: RM1SW1 + remote * RM_SW_MAX + switch.
    ''' </summary>
    Private Function GetRmTriggerNo(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer) As Integer
        GetRmTriggerNo = CIN_TRIGGER_RM_SW_D_1_S1 + (rmNoIdx * RM_SW_MAX + swNoIdx)
    End Function

    ''' <summary>
    ''' A busy input is written as on only when the ZM control input's use is CIN_USE_NONE.
    ''' </summary>
    Friend Function GetBusyInOnOff(ByVal trg As Integer) As Integer
        Dim rtn As Integer

        Select Case trg
            Case CIN_USE_NONE
                'SIなし
                rtn = STS_ON
            Case Else
                rtn = STS_OFF
        End Select

        Return (rtn)
    End Function


    ''' <summary>
    ''' ALTERNATIVE is stored as 1 and every other mode as 0. ChangeRmSwSelectionSystemToDisp reads
    ''' 1 back as ALTERNATIVE and any other value as SIMULTANEOUS.
    ''' </summary>
    Friend Function ChangeRmSwSelectionSystem(ByVal swSelectionSystem As Integer) As Integer
        Dim rtc As Integer

        Select Case swSelectionSystem
            Case SWITCH_SELECTION_SYSTEM_SINGLE_ON
                'SIなし
                rtc = RM_SW_SELECTION_SINGLE_ON
            Case Else
                rtc = RM_SW_SELECTION_SINGLE_OFF
        End Select

        Return (rtc)
    End Function

    Private Function ChangeRmSwSelectionSystemToDisp(ByVal onOff As Integer) As Integer
        Dim rtc As Integer

        Select Case onOff
            Case RM_SW_SELECTION_SINGLE_ON
                'SIなし
                rtc = SWITCH_SELECTION_SYSTEM_SINGLE_ON
            Case Else
                rtc = SWITCH_SELECTION_SYSTEM_NONE
        End Select

        Return (rtc)
    End Function

    ''' <summary>
    ''' True only for ZM-9011, 9013 and 9014 switches within the type's switch count. ZM-9012 and
    ''' other types have no switch details to encode or decode.
    ''' </summary>
    Friend Function CheckRmSw(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByVal sdat As ClassRmsData) As Boolean
        Dim rtn As Boolean

        rtn = True
        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    If swNoIdx > ZM_9011_SWITCH_IDX_MAX Then
                        rtn = False
                    End If
                Case RM_TYPE_ZM_9012
                    rtn = False
                Case RM_TYPE_ZM_9013
                    If swNoIdx > ZM_9013_SWITCH_IDX_MAX Then
                        rtn = False
                    End If
                Case RM_TYPE_ZM_9014
                    If swNoIdx > ZM_9014_SWITCH_IDX_MAX Then
                        rtn = False
                    End If
                Case Else
                    rtn = False
            End Select
        End With

        Return (rtn)
    End Function

    ''' <summary>
    ''' File factor code of one switch. ZM-9012 and other types give 0, FACTOR_NONE.
    ''' </summary>
    Friend Function ChangeRmSwFactor(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByVal sdat As ClassRmsData) As Integer
        Dim rtn As Integer
        Dim detail As Integer

        rtn = 0
        detail = 0

        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    rtn = ChangeRmSwFactor(.RmType.Zm9011(swNoIdx))
                Case RM_TYPE_ZM_9012
                Case RM_TYPE_ZM_9013
                    rtn = ChangeRmSwFactor(.RmType.Zm9013(swNoIdx))
                Case RM_TYPE_ZM_9014
                    rtn = ChangeRmSwFactor(.RmType.Zm9014(swNoIdx))
            End Select
        End With

        Return (rtn)
    End Function

    ''' <summary>
    ''' Inverse of the mapping in ReadMixRmSwFactor, except that FACTOR_NONE read back becomes scene
    ''' change.
    ''' </summary>
    Private Function ChangeRmSwFactor(ByVal factor As Integer) As Integer
        Dim rtn As Integer

        Select Case factor
            Case enumRmFactorSelect.SCENE_CHANGE
                rtn = FACTOR_SCENE_CHANGE
            Case enumRmFactorSelect.CROSS_POINT_CHANGE
                rtn = FACTOR_CROSS_POINT_CHANGE
            Case enumRmFactorSelect.PAGING_SWITCH
                rtn = FACTOR_PAGING_SWITCH
            Case enumRmFactorSelect.POINT_CONTACT_SWITCH
                rtn = FACTOR_POINT_CONTACT_SWITCH
            Case Else
                rtn = FACTOR_NONE
        End Select

        Return (rtn)
    End Function

    ''' <summary>
    ''' All 8 detail bytes become 0.
    ''' </summary>
    Friend Sub GetRmSwNone(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByVal sdat As ClassRmsData, ByRef detail() As Byte)
        Dim i As Integer

        i = 0
        For i = 0 To RC001_SW_DETAIL_SIZE - 1
            detail(i) = STS_OFF
        Next i
    End Sub

    ''' <summary>
    ''' Byte 0 gets the scene number, and the other bytes stay 0.
    ''' </summary>
    Friend Sub GetRmSwSceneNo(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByVal sdat As ClassRmsData, ByRef detail() As Byte)
        Dim i As Integer

        i = 0
        For i = 0 To RC001_SW_DETAIL_SIZE - 1
            detail(i) = NOT_USED
        Next i

        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    If swNoIdx <= ZM_9011_SWITCH_IDX_MAX Then
                        detail(DATA_ZM9011_SW_SCENE_IDX) = .RmType.Zm9011.SceneNo(swNoIdx)
                    End If
                Case RM_TYPE_ZM_9012
                Case RM_TYPE_ZM_9013
                    If swNoIdx <= ZM_9013_SWITCH_IDX_MAX Then
                        detail(DATA_ZM9013_SW_SCENE_IDX) = .RmType.Zm9013.SceneNo(swNoIdx)
                    End If
                Case RM_TYPE_ZM_9014
                    If swNoIdx <= ZM_9014_SWITCH_IDX_MAX Then
                        detail(DATA_ZM9014_SW_SCENE_IDX) = .RmType.Zm9014.SceneNo(swNoIdx)
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Detail byte 0 gets the index of the first used event triggered by this switch, or STS_NONE
    ''' (255) when there is none. The trigger number is built from the remote's RmId, the file
    ''' position, not from its entry index. Example: RmId 2 and switch 3 look for RM1SW1 + RM_SW_MAX
    ''' + 3.
    ''' </summary>
    Friend Sub GetRmSwPagingEventNoIdx(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByVal sdat As ClassEventsData, ByRef detail() As Byte)
        Dim eventIdx As Integer = -1
        Dim trigNo As Integer = 0
        Dim i As Integer

        i = 0

        For i = 0 To RC001_SW_DETAIL_SIZE - 1
            detail(i) = NOT_USED
        Next i

        trigNo = CIN_TRIGGER_RM_SW_D_1_S1 + (((m_SetData.Rms(rmNoIdx).RmId - 1) * RM_SW_MAX) + swNoIdx)

        For i = 0 To PAGING_EVENT_NO_MAX
            If sdat(i).Input <> NOT_USED AndAlso _
            sdat(i).Trigger = trigNo Then
                eventIdx = i
                Exit For
            End If
        Next i

        If eventIdx <> -1 Then
            detail(DATA_RM_SW_NONE_SCENE_IDX) = eventIdx
        Else
            detail(DATA_RM_SW_NONE_SCENE_IDX) = STS_NONE
        End If
    End Sub

    ''' <summary>
    ''' Inverse of ReadMixRmSwCrossPointOnOff: bit k of byte j is set for each True cell (j, k).
    ''' </summary>
    Friend Sub GetRmSwCrossPointOnOff(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByVal sdat As ClassRmsData, ByRef detail() As Byte)
        Dim j As Integer
        Dim k As Integer
        Dim byteWk(7) As Byte

        byteWk(0) = CROSS_POINT_SWITCH_IN_1
        byteWk(1) = CROSS_POINT_SWITCH_IN_2
        byteWk(2) = CROSS_POINT_SWITCH_IN_3
        byteWk(3) = CROSS_POINT_SWITCH_IN_4
        byteWk(4) = CROSS_POINT_SWITCH_IN_5
        byteWk(5) = CROSS_POINT_SWITCH_IN_6
        byteWk(6) = CROSS_POINT_SWITCH_IN_7
        byteWk(7) = CROSS_POINT_SWITCH_IN_8

        j = 0
        k = 0

        For j = 0 To RC001_SW_DETAIL_SIZE - 1
            detail(j) = STS_OFF
        Next j

        For j = 0 To CH_IDX_MAX
            For k = 0 To OUTPUT_CH_NO_MAX
                If sdat(rmNoIdx)(swNoIdx)(j)(k) = True Then
                    detail(j) = detail(j) Or byteWk(k)
                End If
            Next k
        Next j

    End Sub

    ''' <summary>
    ''' Byte 0 gets the control-output number and byte 1 the point-contact switch value; the rest
    ''' stay 0.
    ''' </summary>
    Friend Sub GetRmSwCout(ByVal rmNoIdx As Integer, ByVal swNoIdx As Integer, ByVal sdat As ClassRmsData, ByRef detail() As Byte)
        Dim i As Integer

        i = 0
        For i = 0 To RC001_SW_DETAIL_SIZE - 1
            detail(i) = STS_OFF
        Next i

        With sdat(rmNoIdx)
            Select Case .RmType.Type
                Case RM_TYPE_ZM_9011
                    If swNoIdx <= ZM_9011_SWITCH_IDX_MAX Then
                        detail(DATA_ZM9011_SW_CH_IDX) = .RmType.Zm9011.CoutNo(swNoIdx)
                        detail(DATA_ZM9011_SW_POINT_IDX) = .RmType.Zm9011.PointContactSw(swNoIdx)
                    End If
                Case RM_TYPE_ZM_9012
                Case RM_TYPE_ZM_9013
                    If swNoIdx <= ZM_9013_SWITCH_IDX_MAX Then
                        detail(DATA_ZM9013_SW_CH_IDX) = .RmType.Zm9013.CoutNo(swNoIdx)
                        detail(DATA_ZM9013_SW_POINT_IDX) = .RmType.Zm9013.PointContactSw(swNoIdx)
                    End If
                Case RM_TYPE_ZM_9014
                    If swNoIdx <= ZM_9014_SWITCH_IDX_MAX Then
                        detail(DATA_ZM9014_SW_CH_IDX) = .RmType.Zm9014.CoutNo(swNoIdx)
                        detail(DATA_ZM9014_SW_POINT_IDX) = .RmType.Zm9014.PointContactSw(swNoIdx)
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Writes the base-unit area followed by the sync-output block. The block is appended in every
    ''' case, and WriteMixA9000_Ver1 writes it from sdat.Events.
    ''' </summary>
    Friend Function WriteMixA9000VerControl(ByVal slotno As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim iSts, swworkidx As Integer

        swworkidx = 0
        iSts = 0
        iSts = ABNORMAL_END

        If slotno = MODULE_A_9000 Then
            iSts = WriteMixA9000(MODULE_A_9000, bw, sdat)
            If iSts = ABNORMAL_END Then
                Return iSts
            End If

            iSts = WriteMixA9000_Ver1(MODULE_A_9000, bw, sdat.Events)

            Return iSts
        End If
    End Function

    ''' <summary>
    ''' Base-unit area of the scene file: ROM info, then scene sceneNo (1-based) as WriteMixA9000
    ''' writes each stored scene, SLOT_AREA_SCENE_SIZE_A9000 bytes in all.
    ''' </summary>
    Private Function WriteMixA9000Scene(ByVal slotno As Integer, ByVal sceneNo As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        If slotno <> MODULE_A_9000 Or sceneNo < 1 Or _
                sceneNo > SCENE_NO_MAX Then
            Return (ABNORMAL_END)
        End If

        WriteRomInfo(bw, sdat)
        ' The scene image holds only the name and the scene's data; no current values follow.
        WriteMixSceneName(bw, sdat.Scenes(sceneNo - 1))
        WriteMixScene(bw, sdat.Scenes.Item(sceneNo - 1))

        Return (NORMAL_END)
    End Function

    ''' <summary>
    ''' Writes one scene's D-001T data in the same block order as WriteMixD001t, without the live
    ''' inputs. sceneNo is 1-based, so scene 3 is index 2.
    ''' </summary>
    Private Function WriteMixD001tScene(ByVal slotno As Integer, ByVal sceneNo As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Or sceneNo < 1 Or _
            sceneNo > SCENE_NO_MAX Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)
        chidx = sdat.SlotSetInputChIndex(slotno - 1)
        If (chidx + 1) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        sceneidx = sceneNo - 1
        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            WriteDAnCmnD001(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
        Next i

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            WriteInPrm(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
        Next i

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            WriteMixVox(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
        Next i

        For i = 0 To DATA_D001T_NOM_ATR_IDX_LAST
            WriteMixNom(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
        Next i
        rc = NORMAL_END

        Return rc
    End Function

    ''' <summary>
    ''' One scene's AN-001T data, in the order WriteMixAn001t writes each scene.
    ''' </summary>
    Private Function WriteMixAn001tScene(ByVal slotno As Integer, ByVal sceneNo As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Or sceneNo < 1 Or _
                sceneNo > SCENE_NO_MAX Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)
        chidx = sdat.SlotSetInputChIndex(slotno - 1)
        If (chidx + 1) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        sceneidx = sceneNo - 1
        For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
            WriteDAnCmnAN001(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
        Next i

        For i = 0 To DATA_AN001T_OUT_CH_IDX_LAST
            WriteAn001tPrm(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
        Next i
        rc = NORMAL_END

        Return (rc)
    End Function

    ''' <summary>
    ''' One scene's T-001T output parameter blocks, in the order WriteMixT001t writes each scene.
    ''' </summary>
    Private Function WriteMixT001tScene(ByVal slotno As Integer, ByVal sceneNo As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Or sceneNo < 1 Or _
                sceneNo > SCENE_NO_MAX Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)
        chidx = sdat.SlotSetOutputChIndex(slotno - 1)
        If (chidx + 1) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        sceneidx = sceneNo - 1
        For i = 0 To DATA_T001T_OUT_CH_IDX_LAST
            WriteOutPrm(bw, sdat.Scenes.Item(sceneidx).Output(i + stlidx))
        Next i
        rc = NORMAL_END

        Return (rc)
    End Function

    ''' <summary>
    ''' One scene's ZP-001T records, each padded with its reserved and boundary zero bytes. Unlike
    ''' WriteMixZp001t, no zero fill follows the ROM info.
    ''' </summary>
    Private Function WriteMixZp001tScene(ByVal slotno As Integer, ByVal sceneNo As Integer, ByRef bw As BinaryWriter, ByRef sdat As ClassSetData) As Integer
        Dim rc As Integer
        Dim sceneidx As Integer
        Dim chidx As Integer
        Dim stlidx As Integer
        Dim i As Integer

        rc = ABNORMAL_END
        If slotno < 1 Or sceneNo < 1 Or _
                sceneNo > SCENE_NO_MAX Then
            Return (rc)
        End If

        WriteRomInfo(bw, sdat)

        chidx = sdat.SlotSetInputChIndex(slotno - 1)
        If (chidx + 0) > INPUT_CH_NO_MAX Then
            Return (rc)
        End If
        stlidx = chidx

        sceneidx = sceneNo - 1
        For i = 0 To DATA_ZP001T_IN_CH_IDX_LAST
            WriteZp001tPrm(bw, sdat.Scenes.Item(sceneidx)(i + stlidx))
            WriteFillByteData(bw, DATA_ZP001T_IN_DETAIL_SIZE)
            WriteFillByteData(bw, DATA_ZP001T_IN_DUMMY_SIZE)
        Next i

        rc = NORMAL_END
        Return (rc)
    End Function

    ''' <summary>
    ''' Writes a preset's index part: a 1 byte, the preset number, its resource name in
    ''' DATA_PRESET_NAME_LEN bytes, then one 1 byte per fixed item. spEqPresetNo must be 0 to 35 to
    ''' find a name.
    ''' </summary>
    Private Sub WriteSpEqIndex(ByVal spEqPresetNo As Integer, ByVal fixItemMax As Integer, ByRef bw As BinaryWriter)
        ' SPEQ名
        Const SPEQ_NAME_SIZE As Integer = 36
        Dim spEqNames(SPEQ_NAME_SIZE - 1) As String
        Dim datBuff() As Byte
        Dim i As Integer
        spEqNames(0) = My.Resources.Key_SpEq0
        spEqNames(1) = My.Resources.Key_SpEq1
        spEqNames(2) = My.Resources.Key_SpEq2
        spEqNames(3) = My.Resources.Key_SpEq3
        spEqNames(4) = My.Resources.Key_SpEq4
        spEqNames(5) = My.Resources.Key_SpEq5
        spEqNames(6) = My.Resources.Key_SpEq6
        spEqNames(7) = My.Resources.Key_SpEq7
        spEqNames(8) = My.Resources.Key_SpEq8
        spEqNames(9) = My.Resources.Key_SpEq9
        spEqNames(10) = My.Resources.Key_SpEq10
        spEqNames(11) = My.Resources.Key_SpEq11
        spEqNames(12) = My.Resources.Key_SpEq12
        spEqNames(13) = My.Resources.Key_SpEq13
        spEqNames(14) = My.Resources.Key_SpEq14
        spEqNames(15) = My.Resources.Key_SpEq15
        spEqNames(16) = My.Resources.Key_SpEq16
        spEqNames(17) = My.Resources.Key_SpEq17
        spEqNames(18) = My.Resources.Key_SpEq18
        spEqNames(19) = My.Resources.Key_SpEq19
        spEqNames(20) = My.Resources.Key_SpEq20
        spEqNames(21) = My.Resources.Key_SpEq21
        spEqNames(22) = My.Resources.Key_SpEq22
        spEqNames(23) = My.Resources.Key_SpEq23
        spEqNames(24) = My.Resources.Key_SpEq24
        spEqNames(25) = My.Resources.Key_SpEq25
        spEqNames(26) = My.Resources.Key_SpEq26
        spEqNames(27) = My.Resources.Key_SpEq27
        spEqNames(28) = My.Resources.Key_SpEq28
        spEqNames(29) = My.Resources.Key_SpEq29
        spEqNames(30) = My.Resources.Key_SpEq30
        spEqNames(31) = My.Resources.Key_SpEq31
        spEqNames(32) = My.Resources.Key_SpEq32
        spEqNames(33) = My.Resources.Key_SpEq33
        spEqNames(34) = My.Resources.Key_SpEq34
        spEqNames(35) = My.Resources.Key_SpEq35
        ReDim datBuff(DATA_PRESET_NAME_LEN - 1)
        i = 0
        bw.Write(CByte(1))
        bw.Write(CByte(spEqPresetNo))
        ConvStringBytes(spEqNames(spEqPresetNo), datBuff, DATA_PRESET_NAME_LEN)
        bw.Write(datBuff)

        If fixItemMax > 0 Then
            For i = 0 To fixItemMax - 1
                bw.Write(CByte(1))
            Next
        End If

    End Sub

    ''' <summary>
    ''' For each fixed item, GetPeqDspData fills the coefficient set, which is written as elements
    ''' A1_START to B2_END of a1, a2, b0, b1 and b2 in that order.
    ''' </summary>
    Private Sub WriteSpEqDsp(ByVal spEqPresetNo As Integer, ByVal fixItemMax As Integer, ByRef bw As BinaryWriter)
        Dim pEqCoef As New ClassEqCoeff
        Dim spEqFixData As ClassSpEqFixData
        Dim spDspData As New ClassSpEqDspData
        spEqFixData = New ClassSpEqFixData

        Dim datBuff(DATA_PRESET_NAME_LEN - 1) As Byte
        Dim i As Integer = 0
        Dim j As Integer = 0

        For i = 0 To fixItemMax - 1
            spEqFixData.GetPeqDspData(pEqCoef, spEqPresetNo, i, spDspData)

            For j = A1_START To B2_END
                bw.Write(spDspData.a1(j))
            Next
            For j = A1_START To B2_END
                bw.Write(spDspData.a2(j))
            Next
            For j = A1_START To B2_END
                bw.Write(spDspData.b0(j))
            Next
            For j = A1_START To B2_END
                bw.Write(spDspData.b1(j))
            Next
            For j = A1_START To B2_END
                bw.Write(spDspData.b2(j))
            Next
        Next

    End Sub

    ''' <summary>
    ''' ConvLong2Byte turns the 16-bit sum into the 2 bytes written at the stream's current
    ''' position, just after the DSP part.
    ''' </summary>
    Private Sub WriteSpEqCheckSum(ByVal wdat() As Byte, ByVal ptr As Long, ByRef bw As BinaryWriter)
        Dim chksum As UInt16
        Dim datbuf(1) As Byte

        chksum = GetSpEqCheckSum(wdat, ptr)

        ConvLong2Byte(1, chksum, datbuf)
        bw.Write(datbuf)
    End Sub

    ''' <summary>
    ''' Sums the index and DSP bytes of one preset modulo 65536. Example: bytes 200 and 100 give
    ''' 300. Returns 0 when the range would pass the end of wdat.
    ''' </summary>
    Private Function GetSpEqCheckSum(ByVal wdat() As Byte, ByVal ptr As Long) As UInt16
        Dim chksum As UInt16
        Dim i As Integer
        Dim spntS As Integer
        Dim spntE As Integer

        chksum = 0
        spntS = CInt(ptr)
        spntE = CInt(ptr + CLASS_SPEQ_INDEX_LEN + CLASS_SPEQ_DSP_LEN - 1)
        i = 0
        If spntE >= wdat.Length Then
            Return 0
        End If
        For i = spntS To spntE
            chksum = CUShort((CInt(chksum) + CInt(wdat(i))) And &HFFFF)
        Next
        Return (chksum)
    End Function

    ''' <summary>
    ''' Maps an editor slot type to a file module code. ZP-001T is always written with the new code.
    ''' SLOT_NONE and SLOT_ANALOG_IN both become MODULE_ANALOG_IN, and the analog flag byte tells
    ''' them apart.
    ''' </summary>
    Public Function ChangeModuleW(ByVal mdl As Integer) As Integer
        Dim rtn As Integer

        Select Case mdl
            Case SLOT_A9000
                rtn = MODULE_A_9000
                '20150603 新規モジュール対応
            Case SLOT_T001T
                rtn = MODULE_T_001T
            Case SLOT_D001T
                rtn = MODULE_D_001T
            Case SLOT_ZP001T
                rtn = MODULE_ZP_001T_NEW
            Case SLOT_C001T
                rtn = MODULE_C_001T
            Case SLOT_AN001T
                rtn = MODULE_AN_001T
            Case SLOT_RC001
                rtn = MODULE_RC_001
            Case SLOT_ANALOG_IN
                rtn = MODULE_ANALOG_IN
            Case SLOT_NONE
                rtn = MODULE_ANALOG_IN
            Case Else
                rtn = MODULE_UNKNOWN
        End Select

        Return (rtn)
    End Function

End Module
