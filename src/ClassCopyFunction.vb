' Holds a clipboard for one input channel and one output channel of a ClassSetData. The caller
' points Type, Index and SetData at a channel and calls Copy to fill a private buffer. It then
' repoints Index, and possibly Type, and calls Put to write the buffer into the new channel. Input
' and output keep separate buffers and flags, so one of each can be held at once. EnabledCopy and
' EnabledPut apply the same checks as Copy and Put, so a caller can enable commands before running
' them.
Imports System.Windows.Forms
Imports System.Runtime.Serialization.Formatters.Binary

#Region "CopyFunction"
''' <summary>
''' 機能コピークラス
''' </summary>
Public Class ClassCopyFunction
    ''' <summary>
    ''' Compared against INPUT and OUTPUT; any other value makes EnabledCopy and EnabledPut False,
    ''' and Copy and Put then do nothing.
    ''' </summary>
    Private m_Type As Integer '1 = input / 2 = output
    ''' <summary>
    ''' Channel position used to index SetData.Inputs, Outputs and the module arrays; only 0 to 7 is
    ''' acted on.
    ''' </summary>
    Private m_Index As Integer '1 = input ch / 2 = output ch
    Private m_SetData As ClassSetData

    ''' <summary>
    ''' Stays False until the first Copy of that kind and is never reset, so Put before any Copy
    ''' does nothing.
    ''' </summary>
    Private m_IsCopyInput As Boolean 'Inputデータコピーしたか
    Private m_IsCopyOutput As Boolean 'Outputデータコピーしたか
    ''' <summary>
    ''' Module reported for the source channel at copy time; input paste compares it with the target
    ''' channel's module.
    ''' </summary>
    Private m_CopyInputModule As Integer ''コピーしたインプットのモジュール
    Private m_CopyOutputModule As Integer ''コピーしたアウトプットのモジュール

    ''' <summary>
    ''' Buffers owned by this object; Copy fills them in place and Put reads from them.
    ''' </summary>
    Private m_InputCopyData As New ClassInputData 'コピーするインプットデータ
    Private m_OutputCopyData As New ClassOutputData 'コピーするアウトプットデータ


    Property Type() As Integer
        Get
            Return (m_Type)
        End Get
        Set(ByVal Value As Integer)
            m_Type = Value
        End Set
    End Property

    Property Index() As Integer
        Get
            Return (m_Index)
        End Get
        Set(ByVal Value As Integer)
            m_Index = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before Copy, Put, or EnabledPut with an input type, because these dereference it
    ''' whenever Index is in range.
    ''' </summary>
    Property SetData() As ClassSetData
        Get
            Return (m_SetData)
        End Get
        Set(ByVal Value As ClassSetData)
            m_SetData = Value
        End Set
    End Property

    ReadOnly Property EnabledCopy() As Boolean
        Get
            Dim retData As Boolean
            ' Example: Type OUTPUT with Index 7 gives True, while Index 8 or -1 gives False for
            ' either type.
            retData = (m_Type = INPUT Or m_Type = OUTPUT) And m_Index >= 0 And m_Index <= 7
            Return retData
        End Get
    End Property

    ReadOnly Property EnabledPut() As Boolean
        Get
            Dim retData As Boolean
            retData = False
            Select Case (m_Type)
                Case INPUT
                    If m_Index >= 0 And m_Index <= 7 Then
                        ' Input paste also needs the target channel's module to equal the one
                        ' recorded at copy time, so data copied from a channel on one module is
                        ' refused on a channel whose module differs.
                        If m_IsCopyInput = True Then
                            ' INPUTモジュールが同一かどうか
                            If (m_SetData.InputSetModule(m_Index) = m_CopyInputModule) Then
                                retData = True
                            End If
                        End If
                    End If
                Case OUTPUT
                    If m_Index >= 0 And m_Index <= 7 Then
                        ' For output, a prior copy is the only requirement; the recorded output
                        ' module is not compared.
                        If m_IsCopyOutput = True Then
                            retData = True
                        End If
                    End If
            End Select
            Return retData
        End Get
    End Property

    Public Sub Copy()
        Select Case (m_Type)
            Case INPUT
                If m_Index >= 0 And m_Index <= 7 Then
                    ' The module is recorded alongside the data so that Put and EnabledPut can
                    ' check it later.
                    m_InputCopyData.Copy(m_SetData.Inputs.Item(m_Index))
                    m_CopyInputModule = m_SetData.InputSetModule(m_Index)
                    m_IsCopyInput = True
                End If
            Case OUTPUT
                If m_Index >= 0 And m_Index <= 7 Then
                    m_OutputCopyData.Copy(m_SetData.Outputs.Item(m_Index))
                    m_CopyOutputModule = m_SetData.OutputSetModule(m_Index)
                    m_IsCopyOutput = True
                End If
        End Select
    End Sub

    Public Sub Put()
        Select Case (m_Type)
            Case INPUT
                If m_Index >= 0 And m_Index <= 7 Then
                    If (m_IsCopyInput = True) Then
                        ' INPUTモジュールが同一かどうか
                        If (m_SetData.InputSetModule(m_Index) = m_CopyInputModule) Then
                            ' Same checks as EnabledPut; when one fails, the call returns quietly
                            ' without raising an error.
                            m_SetData.Inputs.Item(m_Index).Copy(m_InputCopyData)
                        End If
                    End If
                End If
            Case OUTPUT
                If m_Index >= 0 And m_Index <= 7 Then
                    If (m_IsCopyOutput = True) Then
                        m_SetData.Outputs.Item(m_Index).Copy(m_OutputCopyData)
                    End If
                End If
        End Select
    End Sub

End Class

#End Region
