Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("A9000M2.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Adjust() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Adjust", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property back_10pix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("back_10pix", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back_InOutSlider() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back_InOutSlider", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back_NoSlider() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back_NoSlider", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back_SelectScene() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back_SelectScene", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back_SelScene1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back_SelScene1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back_SelScene2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back_SelScene2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back_Slider() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back_Slider", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Back_Version() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Back_Version", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BackData_Line() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BackData_Line", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BackItem_Line() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BackItem_Line", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BlueMark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueMark", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BlueSButton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueSButton", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property BlueSButton_Cick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("BlueSButton_Cick", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Button_Priority() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Button_Priority", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Button_Trig() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Button_Trig", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Button_Trig_Long() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Button_Trig_Long", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ButtonBlue() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ButtonBlue", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ButtonDelete() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ButtonDelete", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ButtonLoad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ButtonLoad", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ButtonNo() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ButtonNo", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ButtonSave() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ButtonSave", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ChUnUsed() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ChUnUsed", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CInLine1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CInLine1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property CInLine2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("CInLine2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ComboBoxName() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ComboBoxName", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property COutLine1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("COutLine1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property COutLine2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("COutLine2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CSV File(*.csv)|*.csv.
        '''</summary>
        Friend ReadOnly Property CsvCaption() As String
            Get
                Return ResourceManager.GetString("CsvCaption", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PlainScene.csv.
        '''</summary>
        Friend ReadOnly Property CsvFileName() As String
            Get
                Return ResourceManager.GetString("CsvFileName", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EQ_back_filter_10Pix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EQ_back_filter_10Pix", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EQ_back_graph() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EQ_back_graph", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EQ_BackData() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EQ_BackData", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EQ_BackItem() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EQ_BackItem", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EQ_ButtonAdjust() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EQ_ButtonAdjust", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EQ_ButtonFlatSet() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EQ_ButtonFlatSet", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EQ_MenuType() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EQ_MenuType", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EQ_PEQ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EQ_PEQ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EventLine1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EventLine1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property EventLine2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("EventLine2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Graph_string() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Graph_string", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Graph_string1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Graph_string1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GrayBack_10Pix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GrayBack_10Pix", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GreenLButton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenLButton", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GreenMark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenMark", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GreenMark1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenMark1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GreenSButton() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenSButton", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property GreenSButton_Cick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("GreenSButton_Cick", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property HPF6dB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("HPF6dB", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property InOut_Green() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("InOut_Green", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property InOut_Orange() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("InOut_Orange", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property InOut_Red() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("InOut_Red", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property InOutBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("InOutBack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Input_SliderTick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Input_SliderTick", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to 900Mod：.
        '''</summary>
        Friend ReadOnly Property key_900Mod() As String
            Get
                Return ResourceManager.GetString("key_900Mod", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to 900Module：.
        '''</summary>
        Friend ReadOnly Property key_900Module() As String
            Get
                Return ResourceManager.GetString("key_900Module", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to All.
        '''</summary>
        Friend ReadOnly Property key_All() As String
            Get
                Return ResourceManager.GetString("key_All", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AN001.
        '''</summary>
        Friend ReadOnly Property key_AN001() As String
            Get
                Return ResourceManager.GetString("key_AN001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AN.
        '''</summary>
        Friend ReadOnly Property Key_AnAdjust() As String
            Get
                Return ResourceManager.GetString("Key_AnAdjust", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ANC.
        '''</summary>
        Friend ReadOnly Property Key_AncAdjust() As String
            Get
                Return ResourceManager.GetString("Key_AncAdjust", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AN Lvl.
        '''</summary>
        Friend ReadOnly Property key_AncLevel() As String
            Get
                Return ResourceManager.GetString("key_AncLevel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AN On.
        '''</summary>
        Friend ReadOnly Property key_AnOn() As String
            Get
                Return ResourceManager.GetString("key_AnOn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AN Ref.
        '''</summary>
        Friend ReadOnly Property Key_AnReferenceLevel() As String
            Get
                Return ResourceManager.GetString("Key_AnReferenceLevel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to BASE.
        '''</summary>
        Friend ReadOnly Property key_Base() As String
            Get
                Return ResourceManager.GetString("key_Base", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Bass.
        '''</summary>
        Friend ReadOnly Property key_Bass() As String
            Get
                Return ResourceManager.GetString("key_Bass", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Baudrate.
        '''</summary>
        Friend ReadOnly Property key_Baudrate() As String
            Get
                Return ResourceManager.GetString("key_Baudrate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to BGM.
        '''</summary>
        Friend ReadOnly Property key_Bgm() As String
            Get
                Return ResourceManager.GetString("key_Bgm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to BgmEnd.
        '''</summary>
        Friend ReadOnly Property key_BgmEnd() As String
            Get
                Return ResourceManager.GetString("key_BgmEnd", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to BgmPage.
        '''</summary>
        Friend ReadOnly Property key_BgmPage() As String
            Get
                Return ResourceManager.GetString("key_BgmPage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to BLANK.
        '''</summary>
        Friend ReadOnly Property key_Blank() As String
            Get
                Return ResourceManager.GetString("key_Blank", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to BusyInput.
        '''</summary>
        Friend ReadOnly Property key_BusyInput() As String
            Get
                Return ResourceManager.GetString("key_BusyInput", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Adjust.
        '''</summary>
        Friend ReadOnly Property key_ButtonAdjust() As String
            Get
                Return ResourceManager.GetString("key_ButtonAdjust", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AN Setting.
        '''</summary>
        Friend ReadOnly Property key_ButtonAnSetting() As String
            Get
                Return ResourceManager.GetString("key_ButtonAnSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Back.
        '''</summary>
        Friend ReadOnly Property Key_ButtonBack() As String
            Get
                Return ResourceManager.GetString("Key_ButtonBack", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Browse....
        '''</summary>
        Friend ReadOnly Property Key_ButtonBrowse() As String
            Get
                Return ResourceManager.GetString("Key_ButtonBrowse", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend ReadOnly Property Key_ButtonCancel() As String
            Get
                Return ResourceManager.GetString("Key_ButtonCancel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CIN Setting.
        '''</summary>
        Friend ReadOnly Property key_ButtonCinSet() As String
            Get
                Return ResourceManager.GetString("key_ButtonCinSet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Close.
        '''</summary>
        Friend ReadOnly Property key_ButtonClose() As String
            Get
                Return ResourceManager.GetString("key_ButtonClose", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Comp.
        '''</summary>
        Friend ReadOnly Property key_ButtonComp() As String
            Get
                Return ResourceManager.GetString("key_ButtonComp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to COUT Setting.
        '''</summary>
        Friend ReadOnly Property key_ButtonCoutSet() As String
            Get
                Return ResourceManager.GetString("key_ButtonCoutSet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Delay.
        '''</summary>
        Friend ReadOnly Property key_ButtonDelay() As String
            Get
                Return ResourceManager.GetString("key_ButtonDelay", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Delete.
        '''</summary>
        Friend ReadOnly Property key_ButtonDelete() As String
            Get
                Return ResourceManager.GetString("key_ButtonDelete", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Download.
        '''</summary>
        Friend ReadOnly Property Key_ButtonDownload() As String
            Get
                Return ResourceManager.GetString("Key_ButtonDownload", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to EQ.
        '''</summary>
        Friend ReadOnly Property key_ButtonEq() As String
            Get
                Return ResourceManager.GetString("key_ButtonEq", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to EVENT.
        '''</summary>
        Friend ReadOnly Property key_ButtonEvent() As String
            Get
                Return ResourceManager.GetString("key_ButtonEvent", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Open existing file on PC.
        '''</summary>
        Friend ReadOnly Property Key_ButtonExistingFileOnPc() As String
            Get
                Return ResourceManager.GetString("Key_ButtonExistingFileOnPc", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Finish.
        '''</summary>
        Friend ReadOnly Property Key_ButtonFinish() As String
            Get
                Return ResourceManager.GetString("Key_ButtonFinish", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Flat Set.
        '''</summary>
        Friend ReadOnly Property key_ButtonFlatSet() As String
            Get
                Return ResourceManager.GetString("key_ButtonFlatSet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GATE.
        '''</summary>
        Friend ReadOnly Property Key_BUttonGate() As String
            Get
                Return ResourceManager.GetString("Key_BUttonGate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GETLEVEL.
        '''</summary>
        Friend ReadOnly Property Key_ButtonGetLevel() As String
            Get
                Return ResourceManager.GetString("Key_ButtonGetLevel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Load.
        '''</summary>
        Friend ReadOnly Property key_ButtonLoad() As String
            Get
                Return ResourceManager.GetString("key_ButtonLoad", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Load / Save.
        '''</summary>
        Friend ReadOnly Property key_ButtonLoadSave() As String
            Get
                Return ResourceManager.GetString("key_ButtonLoadSave", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Control.
        '''</summary>
        Friend ReadOnly Property key_ButtonMainBodyControl() As String
            Get
                Return ResourceManager.GetString("key_ButtonMainBodyControl", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SOUND.
        '''</summary>
        Friend ReadOnly Property key_ButtonMainBodySound() As String
            Get
                Return ResourceManager.GetString("key_ButtonMainBodySound", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to New.
        '''</summary>
        Friend ReadOnly Property Key_ButtonNew() As String
            Get
                Return ResourceManager.GetString("Key_ButtonNew", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Next.
        '''</summary>
        Friend ReadOnly Property Key_ButtonNext() As String
            Get
                Return ResourceManager.GetString("Key_ButtonNext", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to No.
        '''</summary>
        Friend ReadOnly Property Key_ButtonNo() As String
            Get
                Return ResourceManager.GetString("Key_ButtonNo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to OK.
        '''</summary>
        Friend ReadOnly Property Key_ButtonOk() As String
            Get
                Return ResourceManager.GetString("Key_ButtonOk", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Setting.
        '''</summary>
        Friend ReadOnly Property key_ButtonPaging() As String
            Get
                Return ResourceManager.GetString("key_ButtonPaging", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Remote.
        '''</summary>
        Friend ReadOnly Property key_ButtonRemote() As String
            Get
                Return ResourceManager.GetString("key_ButtonRemote", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Save.
        '''</summary>
        Friend ReadOnly Property key_ButtonSave() As String
            Get
                Return ResourceManager.GetString("key_ButtonSave", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Serial Setting....
        '''</summary>
        Friend ReadOnly Property Key_ButtonSerialSetting() As String
            Get
                Return ResourceManager.GetString("Key_ButtonSerialSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Start.
        '''</summary>
        Friend ReadOnly Property Key_ButtonStart() As String
            Get
                Return ResourceManager.GetString("Key_ButtonStart", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to TRIG.
        '''</summary>
        Friend ReadOnly Property key_ButtonTrig() As String
            Get
                Return ResourceManager.GetString("key_ButtonTrig", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to VOL.
        '''</summary>
        Friend ReadOnly Property key_ButtonVol() As String
            Get
                Return ResourceManager.GetString("key_ButtonVol", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZP Setting.
        '''</summary>
        Friend ReadOnly Property key_ButtonZpSetting() As String
            Get
                Return ResourceManager.GetString("key_ButtonZpSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to C001.
        '''</summary>
        Friend ReadOnly Property key_C001() As String
            Get
                Return ResourceManager.GetString("key_C001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ch.
        '''</summary>
        Friend ReadOnly Property key_Ch() As String
            Get
                Return ResourceManager.GetString("key_Ch", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Channel.
        '''</summary>
        Friend ReadOnly Property key_Channel() As String
            Get
                Return ResourceManager.GetString("key_Channel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ChBank.
        '''</summary>
        Friend ReadOnly Property key_ChBank() As String
            Get
                Return ResourceManager.GetString("key_ChBank", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ch Mute.
        '''</summary>
        Friend ReadOnly Property key_ChMute() As String
            Get
                Return ResourceManager.GetString("key_ChMute", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ch On.
        '''</summary>
        Friend ReadOnly Property key_ChOn() As String
            Get
                Return ResourceManager.GetString("key_ChOn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ch Selection.
        '''</summary>
        Friend ReadOnly Property key_ChSelection() As String
            Get
                Return ResourceManager.GetString("key_ChSelection", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CIN.
        '''</summary>
        Friend ReadOnly Property key_CIn() As String
            Get
                Return ResourceManager.GetString("key_CIn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CIN-Paging can not be set to disable.
        '''</summary>
        Friend ReadOnly Property Key_CInPagingDisable() As String
            Get
                Return ResourceManager.GetString("Key_CInPagingDisable", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Auto.
        '''</summary>
        Friend ReadOnly Property Key_CommAuto() As String
            Get
                Return ResourceManager.GetString("Key_CommAuto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Baudrate.
        '''</summary>
        Friend ReadOnly Property Key_CommBaudrate() As String
            Get
                Return ResourceManager.GetString("Key_CommBaudrate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The wizard of Communication is suspended?.
        '''</summary>
        Friend ReadOnly Property Key_CommCancelMessage() As String
            Get
                Return ResourceManager.GetString("Key_CommCancelMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Click Back button.
        '''</summary>
        Friend ReadOnly Property Key_CommClickBack() As String
            Get
                Return ResourceManager.GetString("Key_CommClickBack", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Click Finish button.
        '''</summary>
        Friend ReadOnly Property Key_CommClickFinish() As String
            Get
                Return ResourceManager.GetString("Key_CommClickFinish", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to COM.
        '''</summary>
        Friend ReadOnly Property Key_CommCOM() As String
            Get
                Return ResourceManager.GetString("Key_CommCOM", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Connect the cable.
        '''</summary>
        Friend ReadOnly Property Key_CommConnectCable() As String
            Get
                Return ResourceManager.GetString("Key_CommConnectCable", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Serial Test.
        '''</summary>
        Friend ReadOnly Property Key_CommFormSerialTest() As String
            Get
                Return ResourceManager.GetString("Key_CommFormSerialTest", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Select manually.
        '''</summary>
        Friend ReadOnly Property Key_CommManual() As String
            Get
                Return ResourceManager.GetString("Key_CommManual", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Set the serial communication.
        '''</summary>
        Friend ReadOnly Property Key_CommSerialPortSet() As String
            Get
                Return ResourceManager.GetString("Key_CommSerialPortSet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Serial Port Setting.
        '''</summary>
        Friend ReadOnly Property Key_CommSerialPortSetting() As String
            Get
                Return ResourceManager.GetString("Key_CommSerialPortSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Set transmission rate for both.
        '''</summary>
        Friend ReadOnly Property Key_CommSetTransmissionRate() As String
            Get
                Return ResourceManager.GetString("Key_CommSetTransmissionRate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Have finished Commucation test with A9000M2..
        '''</summary>
        Friend ReadOnly Property Key_CommTestCompleted() As String
            Get
                Return ResourceManager.GetString("Key_CommTestCompleted", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to It is testing Communication with A9000M2.
        '''</summary>
        Friend ReadOnly Property Key_CommTesting() As String
            Get
                Return ResourceManager.GetString("Key_CommTesting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to OKay with A9000M2.
        '''</summary>
        Friend ReadOnly Property Key_CommTestOK() As String
            Get
                Return ResourceManager.GetString("Key_CommTestOK", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Serial port setting Utility Parameter Information RS232C.
        '''</summary>
        Friend ReadOnly Property Key_CommUtilityParameterRs232c() As String
            Get
                Return ResourceManager.GetString("Key_CommUtilityParameterRs232c", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to When the serial port of PC is in use, be canceling the app.
        '''</summary>
        Friend ReadOnly Property Key_CommWizard1Message() As String
            Get
                Return ResourceManager.GetString("Key_CommWizard1Message", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Set following parameters of A9000M2.
        '''</summary>
        Friend ReadOnly Property Key_CommWizard2Message() As String
            Get
                Return ResourceManager.GetString("Key_CommWizard2Message", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to In case of success with communication test, please click &apos;Finish&apos; Button. .
        '''</summary>
        Friend ReadOnly Property Key_CommWizard4Message() As String
            Get
                Return ResourceManager.GetString("Key_CommWizard4Message", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to COM.
        '''</summary>
        Friend ReadOnly Property key_ComPort() As String
            Get
                Return ResourceManager.GetString("key_ComPort", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Compressor1.
        '''</summary>
        Friend ReadOnly Property key_Compressor1() As String
            Get
                Return ResourceManager.GetString("key_Compressor1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Compressor2.
        '''</summary>
        Friend ReadOnly Property key_Compressor2() As String
            Get
                Return ResourceManager.GetString("key_Compressor2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Compressor3.
        '''</summary>
        Friend ReadOnly Property key_Compressor3() As String
            Get
                Return ResourceManager.GetString("key_Compressor3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Compressor4.
        '''</summary>
        Friend ReadOnly Property key_Compressor4() As String
            Get
                Return ResourceManager.GetString("key_Compressor4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Compressor5.
        '''</summary>
        Friend ReadOnly Property key_Compressor5() As String
            Get
                Return ResourceManager.GetString("key_Compressor5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ComSpeed.
        '''</summary>
        Friend ReadOnly Property key_ComSpeed() As String
            Get
                Return ResourceManager.GetString("key_ComSpeed", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to COUT.
        '''</summary>
        Friend ReadOnly Property Key_Cout() As String
            Get
                Return ResourceManager.GetString("Key_Cout", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CrossP Gain.
        '''</summary>
        Friend ReadOnly Property key_CrossPointGain() As String
            Get
                Return ResourceManager.GetString("key_CrossPointGain", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CrossP On.
        '''</summary>
        Friend ReadOnly Property Key_CrossPointOnString() As String
            Get
                Return ResourceManager.GetString("Key_CrossPointOnString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CROSSPOINTS.
        '''</summary>
        Friend ReadOnly Property Key_CrossPoints() As String
            Get
                Return ResourceManager.GetString("Key_CrossPoints", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to D001.
        '''</summary>
        Friend ReadOnly Property key_D001() As String
            Get
                Return ResourceManager.GetString("key_D001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to dB.
        '''</summary>
        Friend ReadOnly Property key_Db() As String
            Get
                Return ResourceManager.GetString("key_Db", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Del.
        '''</summary>
        Friend ReadOnly Property key_Del() As String
            Get
                Return ResourceManager.GetString("key_Del", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DelayTime.
        '''</summary>
        Friend ReadOnly Property key_DelayTime() As String
            Get
                Return ResourceManager.GetString("key_DelayTime", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Delete.
        '''</summary>
        Friend ReadOnly Property key_Delete() As String
            Get
                Return ResourceManager.GetString("key_Delete", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ducker.
        '''</summary>
        Friend ReadOnly Property key_Ducker() As String
            Get
                Return ResourceManager.GetString("key_Ducker", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ducking Lvl.
        '''</summary>
        Friend ReadOnly Property Key_DuckingLevel() As String
            Get
                Return ResourceManager.GetString("Key_DuckingLevel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Emergency Mute.
        '''</summary>
        Friend ReadOnly Property key_EmergencyMute() As String
            Get
                Return ResourceManager.GetString("key_EmergencyMute", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Enable.
        '''</summary>
        Friend ReadOnly Property key_Enable() As String
            Get
                Return ResourceManager.GetString("key_Enable", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Eq Data Sel.
        '''</summary>
        Friend ReadOnly Property Key_EqDataSelect() As String
            Get
                Return ResourceManager.GetString("Key_EqDataSelect", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Event.
        '''</summary>
        Friend ReadOnly Property key_Event() As String
            Get
                Return ResourceManager.GetString("key_Event", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Event No.
        '''</summary>
        Friend ReadOnly Property Key_EventNo() As String
            Get
                Return ResourceManager.GetString("Key_EventNo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to EventSelection.
        '''</summary>
        Friend ReadOnly Property key_EventSelection() As String
            Get
                Return ResourceManager.GetString("key_EventSelection", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FIFO.
        '''</summary>
        Friend ReadOnly Property key_Fifo() As String
            Get
                Return ResourceManager.GetString("key_Fifo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Select File of A9000M2 firmware data(*.bin).
        '''</summary>
        Friend ReadOnly Property Key_FileFirmwareUpdateFilter() As String
            Get
                Return ResourceManager.GetString("Key_FileFirmwareUpdateFilter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Select File of A9000M2 firmware data..
        '''</summary>
        Friend ReadOnly Property Key_FileOpenDialogFirmware() As String
            Get
                Return ResourceManager.GetString("Key_FileOpenDialogFirmware", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Select File of A9000M2 set data..
        '''</summary>
        Friend ReadOnly Property Key_FileOpenDialogSetDataTitle() As String
            Get
                Return ResourceManager.GetString("Key_FileOpenDialogSetDataTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Save with file name.
        '''</summary>
        Friend ReadOnly Property Key_FileSaveDialogSetDataTitle() As String
            Get
                Return ResourceManager.GetString("Key_FileSaveDialogSetDataTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to A9000M2 set data(*.A9M)|*.A9M.
        '''</summary>
        Friend ReadOnly Property Key_FileSetDataFilter() As String
            Get
                Return ResourceManager.GetString("Key_FileSetDataFilter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Filter.
        '''</summary>
        Friend ReadOnly Property key_Filter() As String
            Get
                Return ResourceManager.GetString("key_Filter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : Input Error..
        '''</summary>
        Friend ReadOnly Property Key_FirmupInputErr() As String
            Get
                Return ResourceManager.GetString("Key_FirmupInputErr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : No Response From M2..
        '''</summary>
        Friend ReadOnly Property Key_FirmupNoResponse() As String
            Get
                Return ResourceManager.GetString("Key_FirmupNoResponse", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : Successful..
        '''</summary>
        Friend ReadOnly Property Key_FirmupNormal() As String
            Get
                Return ResourceManager.GetString("Key_FirmupNormal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : Port Open Error..
        '''</summary>
        Friend ReadOnly Property Key_FirmupPortOpenErr() As String
            Get
                Return ResourceManager.GetString("Key_FirmupPortOpenErr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : Read Error..
        '''</summary>
        Friend ReadOnly Property Key_FirmupReadErr() As String
            Get
                Return ResourceManager.GetString("Key_FirmupReadErr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : Flash / ROM Clear Word Error..
        '''</summary>
        Friend ReadOnly Property Key_FirmupRomClrErr() As String
            Get
                Return ResourceManager.GetString("Key_FirmupRomClrErr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : Flash/ROM Clear Request Error..
        '''</summary>
        Friend ReadOnly Property Key_FirmupRomClrReqErr() As String
            Get
                Return ResourceManager.GetString("Key_FirmupRomClrReqErr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : Verify Error..
        '''</summary>
        Friend ReadOnly Property Key_FirmupRomVerifyErr() As String
            Get
                Return ResourceManager.GetString("Key_FirmupRomVerifyErr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : Flash  / Rom Program Word Error..
        '''</summary>
        Friend ReadOnly Property Key_FirmupRomWriteErr() As String
            Get
                Return ResourceManager.GetString("Key_FirmupRomWriteErr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End :Flash/ROM Program Request Error..
        '''</summary>
        Friend ReadOnly Property Key_FirmupRomWriteReqErr() As String
            Get
                Return ResourceManager.GetString("Key_FirmupRomWriteReqErr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Update End : Send Error..
        '''</summary>
        Friend ReadOnly Property Key_FirmupSendErr() As String
            Get
                Return ResourceManager.GetString("Key_FirmupSendErr", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Download file(*.a9e).
        '''</summary>
        Friend ReadOnly Property Key_FirmwareDownloadFile() As String
            Get
                Return ResourceManager.GetString("Key_FirmwareDownloadFile", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do not shut off cable side power or pull out cable..
        '''</summary>
        Friend ReadOnly Property Key_FirmwareMessage() As String
            Get
                Return ResourceManager.GetString("Key_FirmwareMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hz.
        '''</summary>
        Friend ReadOnly Property key_FreqHz() As String
            Get
                Return ResourceManager.GetString("key_FreqHz", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to dB.
        '''</summary>
        Friend ReadOnly Property key_GainDb() As String
            Get
                Return ResourceManager.GetString("key_GainDb", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Gate.
        '''</summary>
        Friend ReadOnly Property key_Gate() As String
            Get
                Return ResourceManager.GetString("key_Gate", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Gate / Duck Nom.
        '''</summary>
        Friend ReadOnly Property key_GateDuckerNom() As String
            Get
                Return ResourceManager.GetString("key_GateDuckerNom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to GateNom.
        '''</summary>
        Friend ReadOnly Property Key_GateNom() As String
            Get
                Return ResourceManager.GetString("Key_GateNom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Hpf6dB.
        '''</summary>
        Friend ReadOnly Property key_Hpf6dB() As String
            Get
                Return ResourceManager.GetString("key_Hpf6dB", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to In.
        '''</summary>
        Friend ReadOnly Property Key_In() As String
            Get
                Return ResourceManager.GetString("Key_In", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to InChNo.
        '''</summary>
        Friend ReadOnly Property key_InChNo() As String
            Get
                Return ResourceManager.GetString("key_InChNo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Infinity.
        '''</summary>
        Friend ReadOnly Property key_Infinity() As String
            Get
                Return ResourceManager.GetString("key_Infinity", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input.
        '''</summary>
        Friend ReadOnly Property key_Input() As String
            Get
                Return ResourceManager.GetString("key_Input", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to KeyLock.
        '''</summary>
        Friend ReadOnly Property Key_KeyLock() As String
            Get
                Return ResourceManager.GetString("Key_KeyLock", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to It is necessary to inform the user that changed the operation mode..
        '''</summary>
        Friend ReadOnly Property Key_KeylockSuggestion() As String
            Get
                Return ResourceManager.GetString("Key_KeylockSuggestion", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Last.
        '''</summary>
        Friend ReadOnly Property key_Last() As String
            Get
                Return ResourceManager.GetString("key_Last", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Level.
        '''</summary>
        Friend ReadOnly Property key_Level() As String
            Get
                Return ResourceManager.GetString("key_Level", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Lifo.
        '''</summary>
        Friend ReadOnly Property key_Lifo() As String
            Get
                Return ResourceManager.GetString("key_Lifo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Link.
        '''</summary>
        Friend ReadOnly Property key_Link() As String
            Get
                Return ResourceManager.GetString("key_Link", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to LoadBank.
        '''</summary>
        Friend ReadOnly Property key_LoadBank() As String
            Get
                Return ResourceManager.GetString("key_LoadBank", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Loudness.
        '''</summary>
        Friend ReadOnly Property key_Loudness() As String
            Get
                Return ResourceManager.GetString("key_Loudness", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Lpf6dB.
        '''</summary>
        Friend ReadOnly Property key_Lpf6dB() As String
            Get
                Return ResourceManager.GetString("key_Lpf6dB", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to M9000.
        '''</summary>
        Friend ReadOnly Property key_M9000() As String
            Get
                Return ResourceManager.GetString("key_M9000", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MainBody.
        '''</summary>
        Friend ReadOnly Property key_MainBody() As String
            Get
                Return ResourceManager.GetString("key_MainBody", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MatrixMode.
        '''</summary>
        Friend ReadOnly Property key_MatrixMode() As String
            Get
                Return ResourceManager.GetString("key_MatrixMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MatrixSubMode.
        '''</summary>
        Friend ReadOnly Property key_MatrixSubMode() As String
            Get
                Return ResourceManager.GetString("key_MatrixSubMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Max.
        '''</summary>
        Friend ReadOnly Property key_Max() As String
            Get
                Return ResourceManager.GetString("key_Max", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AltSave.
        '''</summary>
        Friend ReadOnly Property key_MenuAltSave() As String
            Get
                Return ResourceManager.GetString("key_MenuAltSave", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CIN Setting.
        '''</summary>
        Friend ReadOnly Property Key_MenuCINSetting() As String
            Get
                Return ResourceManager.GetString("Key_MenuCINSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Comm Setting.
        '''</summary>
        Friend ReadOnly Property key_MenuCommSetting() As String
            Get
                Return ResourceManager.GetString("key_MenuCommSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Communications.
        '''</summary>
        Friend ReadOnly Property key_MenuCommunication() As String
            Get
                Return ResourceManager.GetString("key_MenuCommunication", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Copy.
        '''</summary>
        Friend ReadOnly Property key_MenuCopy() As String
            Get
                Return ResourceManager.GetString("key_MenuCopy", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to COUT Setting.
        '''</summary>
        Friend ReadOnly Property Key_MenuCOUTSetting() As String
            Get
                Return ResourceManager.GetString("Key_MenuCOUTSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CSV Format.
        '''</summary>
        Friend ReadOnly Property Key_MenuCsvFormat() As String
            Get
                Return ResourceManager.GetString("Key_MenuCsvFormat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SceneDownload.
        '''</summary>
        Friend ReadOnly Property key_MenuDownload() As String
            Get
                Return ResourceManager.GetString("key_MenuDownload", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Excel CSV Format.
        '''</summary>
        Friend ReadOnly Property Key_MenuExcelCsvFormat() As String
            Get
                Return ResourceManager.GetString("Key_MenuExcelCsvFormat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Exit.
        '''</summary>
        Friend ReadOnly Property key_MenuExit() As String
            Get
                Return ResourceManager.GetString("key_MenuExit", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File.
        '''</summary>
        Friend ReadOnly Property Key_MenuFile() As String
            Get
                Return ResourceManager.GetString("Key_MenuFile", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Help.
        '''</summary>
        Friend ReadOnly Property key_MenuHelp() As String
            Get
                Return ResourceManager.GetString("key_MenuHelp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Initial Setting Wizard.
        '''</summary>
        Friend ReadOnly Property Key_MenuInitialSettingWizard() As String
            Get
                Return ResourceManager.GetString("Key_MenuInitialSettingWizard", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input-Paging Priority Setting.
        '''</summary>
        Friend ReadOnly Property Key_MenuInputPagingPrioritySetting() As String
            Get
                Return ResourceManager.GetString("Key_MenuInputPagingPrioritySetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Key Lock Setting.
        '''</summary>
        Friend ReadOnly Property Key_MenuKeyLockSetting() As String
            Get
                Return ResourceManager.GetString("Key_MenuKeyLockSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MODULE Setting.
        '''</summary>
        Friend ReadOnly Property Key_MenuModuleSetting() As String
            Get
                Return ResourceManager.GetString("Key_MenuModuleSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Open.
        '''</summary>
        Friend ReadOnly Property key_MenuOpen() As String
            Get
                Return ResourceManager.GetString("key_MenuOpen", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Option.
        '''</summary>
        Friend ReadOnly Property Key_MenuOption() As String
            Get
                Return ResourceManager.GetString("Key_MenuOption", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Paging Setting.
        '''</summary>
        Friend ReadOnly Property Key_MenuPagingSetting() As String
            Get
                Return ResourceManager.GetString("Key_MenuPagingSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Paging Volume Setting.
        '''</summary>
        Friend ReadOnly Property Key_MenuPagingVolumeSetting() As String
            Get
                Return ResourceManager.GetString("Key_MenuPagingVolumeSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Print.
        '''</summary>
        Friend ReadOnly Property key_MenuPrint() As String
            Get
                Return ResourceManager.GetString("key_MenuPrint", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PutScene.
        '''</summary>
        Friend ReadOnly Property key_MenuPut() As String
            Get
                Return ResourceManager.GetString("key_MenuPut", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Remote Setting Wizard.
        '''</summary>
        Friend ReadOnly Property Key_MenuRemoteSettingWizard() As String
            Get
                Return ResourceManager.GetString("Key_MenuRemoteSettingWizard", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Save.
        '''</summary>
        Friend ReadOnly Property key_MenuSave() As String
            Get
                Return ResourceManager.GetString("key_MenuSave", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Serial Setting Wizard.
        '''</summary>
        Friend ReadOnly Property Key_MenuSerialSettingWizard() As String
            Get
                Return ResourceManager.GetString("Key_MenuSerialSettingWizard", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Setting.
        '''</summary>
        Friend ReadOnly Property Key_MenuSetting() As String
            Get
                Return ResourceManager.GetString("Key_MenuSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to StartMenu.
        '''</summary>
        Friend ReadOnly Property Key_MenuStartMenu() As String
            Get
                Return ResourceManager.GetString("Key_MenuStartMenu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Update ALL Data.
        '''</summary>
        Friend ReadOnly Property Key_MenuUpdateAllData() As String
            Get
                Return ResourceManager.GetString("Key_MenuUpdateAllData", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Update Firmware.
        '''</summary>
        Friend ReadOnly Property Key_MenuUpdateFirmware() As String
            Get
                Return ResourceManager.GetString("Key_MenuUpdateFirmware", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Update Scene.
        '''</summary>
        Friend ReadOnly Property Key_MenuUpdateScene() As String
            Get
                Return ResourceManager.GetString("Key_MenuUpdateScene", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SceneUpload.
        '''</summary>
        Friend ReadOnly Property key_MenuUpload() As String
            Get
                Return ResourceManager.GetString("key_MenuUpload", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Version.
        '''</summary>
        Friend ReadOnly Property key_MenuVersion() As String
            Get
                Return ResourceManager.GetString("key_MenuVersion", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AdjustError.
        '''</summary>
        Friend ReadOnly Property key_MessageAdjustError() As String
            Get
                Return ResourceManager.GetString("key_MessageAdjustError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CommunicationError.
        '''</summary>
        Friend ReadOnly Property key_MessageCommunicationError() As String
            Get
                Return ResourceManager.GetString("key_MessageCommunicationError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Composition Error Save execute?.
        '''</summary>
        Friend ReadOnly Property Key_MessageCompositionError() As String
            Get
                Return ResourceManager.GetString("Key_MessageCompositionError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ConfirmationReplace.
        '''</summary>
        Friend ReadOnly Property key_MessageConfirmationReplace() As String
            Get
                Return ResourceManager.GetString("key_MessageConfirmationReplace", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ConnectError.
        '''</summary>
        Friend ReadOnly Property key_MessageConnectError() As String
            Get
                Return ResourceManager.GetString("key_MessageConnectError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to DownloadError.
        '''</summary>
        Friend ReadOnly Property key_MessageDownloadError() As String
            Get
                Return ResourceManager.GetString("key_MessageDownloadError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ExcelError.
        '''</summary>
        Friend ReadOnly Property key_MessageExcelError() As String
            Get
                Return ResourceManager.GetString("key_MessageExcelError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This data is not for A9000M2..
        '''</summary>
        Friend ReadOnly Property key_MessageIllegalA900() As String
            Get
                Return ResourceManager.GetString("key_MessageIllegalA900", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to!.
        '''</summary>
        Friend ReadOnly Property key_MessageNoResponse() As String
            Get
                Return ResourceManager.GetString("key_MessageNoResponse", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PrintError.
        '''</summary>
        Friend ReadOnly Property key_MessagePrintError() As String
            Get
                Return ResourceManager.GetString("key_MessagePrintError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ReadFileError.
        '''</summary>
        Friend ReadOnly Property key_MessageReadFileError() As String
            Get
                Return ResourceManager.GetString("key_MessageReadFileError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to !This file is that different in mode from this machine 
        '''exeecute?.
        '''</summary>
        Friend ReadOnly Property key_MessageReadFileErrorMode() As String
            Get
                Return ResourceManager.GetString("key_MessageReadFileErrorMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to !This file is different in the version of A9000. 
        '''exeecute?.
        '''</summary>
        Friend ReadOnly Property key_MessageReadFileErrorVersion() As String
            Get
                Return ResourceManager.GetString("key_MessageReadFileErrorVersion", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Save Error.
        '''</summary>
        Friend ReadOnly Property key_MessageSaveFileError() As String
            Get
                Return ResourceManager.GetString("key_MessageSaveFileError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Scene Change down Error.
        '''</summary>
        Friend ReadOnly Property Key_MessageSceneWriteFileError() As String
            Get
                Return ResourceManager.GetString("Key_MessageSceneWriteFileError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SetZp001.
        '''</summary>
        Friend ReadOnly Property key_MessageSetZp001() As String
            Get
                Return ResourceManager.GetString("key_MessageSetZp001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to StartError.
        '''</summary>
        Friend ReadOnly Property key_MessageStartError() As String
            Get
                Return ResourceManager.GetString("key_MessageStartError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to UploadError.
        '''</summary>
        Friend ReadOnly Property key_MessageUploadError() As String
            Get
                Return ResourceManager.GetString("key_MessageUploadError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to WriteFileError.
        '''</summary>
        Friend ReadOnly Property key_MessageWriteFileError() As String
            Get
                Return ResourceManager.GetString("key_MessageWriteFileError", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Min.
        '''</summary>
        Friend ReadOnly Property key_Min() As String
            Get
                Return ResourceManager.GetString("key_Min", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Add a menu to Minute MODULE setting.
        '''</summary>
        Friend ReadOnly Property Key_Minute() As String
            Get
                Return ResourceManager.GetString("Key_Minute", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mix.
        '''</summary>
        Friend ReadOnly Property key_Mix() As String
            Get
                Return ResourceManager.GetString("key_Mix", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mix Mode.
        '''</summary>
        Friend ReadOnly Property key_MixerMode() As String
            Get
                Return ResourceManager.GetString("key_MixerMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mode.
        '''</summary>
        Friend ReadOnly Property key_Mode() As String
            Get
                Return ResourceManager.GetString("key_Mode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MODE.
        '''</summary>
        Friend ReadOnly Property key_ModeCapital() As String
            Get
                Return ResourceManager.GetString("key_ModeCapital", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Insert a MODE explanation line. When it is changed, will you change systematically A9000M2 for the set value?.
        '''</summary>
        Friend ReadOnly Property key_ModeExplanation() As String
            Get
                Return ResourceManager.GetString("key_ModeExplanation", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Select Mode For Change.
        '''</summary>
        Friend ReadOnly Property key_ModelSelect() As String
            Get
                Return ResourceManager.GetString("key_ModelSelect", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Module.
        '''</summary>
        Friend ReadOnly Property key_Module() As String
            Get
                Return ResourceManager.GetString("key_Module", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ModuleSetting.
        '''</summary>
        Friend ReadOnly Property key_ModuleSetting() As String
            Get
                Return ResourceManager.GetString("key_ModuleSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MonitorOut.
        '''</summary>
        Friend ReadOnly Property key_MonitorOut() As String
            Get
                Return ResourceManager.GetString("key_MonitorOut", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Msec.
        '''</summary>
        Friend ReadOnly Property key_Msec() As String
            Get
                Return ResourceManager.GetString("key_Msec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mute.
        '''</summary>
        Friend ReadOnly Property key_Mute() As String
            Get
                Return ResourceManager.GetString("key_Mute", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Name.
        '''</summary>
        Friend ReadOnly Property Key_Name() As String
            Get
                Return ResourceManager.GetString("Key_Name", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Nom.
        '''</summary>
        Friend ReadOnly Property key_Nom() As String
            Get
                Return ResourceManager.GetString("key_Nom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to None.
        '''</summary>
        Friend ReadOnly Property key_None() As String
            Get
                Return ResourceManager.GetString("key_None", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Normal.
        '''</summary>
        Friend ReadOnly Property key_Normal() As String
            Get
                Return ResourceManager.GetString("key_Normal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Off.
        '''</summary>
        Friend ReadOnly Property key_Off() As String
            Get
                Return ResourceManager.GetString("key_Off", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to OK.
        '''</summary>
        Friend ReadOnly Property key_Ok() As String
            Get
                Return ResourceManager.GetString("key_Ok", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to On.
        '''</summary>
        Friend ReadOnly Property key_On() As String
            Get
                Return ResourceManager.GetString("key_On", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Out.
        '''</summary>
        Friend ReadOnly Property Key_Out() As String
            Get
                Return ResourceManager.GetString("Key_Out", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to OutCh.
        '''</summary>
        Friend ReadOnly Property key_OutCh() As String
            Get
                Return ResourceManager.GetString("key_OutCh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to OutChNo.
        '''</summary>
        Friend ReadOnly Property key_OutChNo() As String
            Get
                Return ResourceManager.GetString("key_OutChNo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Output.
        '''</summary>
        Friend ReadOnly Property key_Output() As String
            Get
                Return ResourceManager.GetString("key_Output", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to OutputCh.
        '''</summary>
        Friend ReadOnly Property key_OutputCh() As String
            Get
                Return ResourceManager.GetString("key_OutputCh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Output Channel.
        '''</summary>
        Friend ReadOnly Property key_OutputChannel() As String
            Get
                Return ResourceManager.GetString("key_OutputChannel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Paging Disable.
        '''</summary>
        Friend ReadOnly Property key_PagingDisable() As String
            Get
                Return ResourceManager.GetString("key_PagingDisable", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PagingPort.
        '''</summary>
        Friend ReadOnly Property key_PagingPort() As String
            Get
                Return ResourceManager.GetString("key_PagingPort", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Parameter.
        '''</summary>
        Friend ReadOnly Property key_Parameter() As String
            Get
                Return ResourceManager.GetString("key_Parameter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Password.
        '''</summary>
        Friend ReadOnly Property key_Password() As String
            Get
                Return ResourceManager.GetString("key_Password", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to set password hereInput with English Capital Letter. (4 figures).
        '''</summary>
        Friend ReadOnly Property key_PasswordComment() As String
            Get
                Return ResourceManager.GetString("key_PasswordComment", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Peq.
        '''</summary>
        Friend ReadOnly Property key_Peq() As String
            Get
                Return ResourceManager.GetString("key_Peq", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Phantom.
        '''</summary>
        Friend ReadOnly Property key_Phantom() As String
            Get
                Return ResourceManager.GetString("key_Phantom", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to +.
        '''</summary>
        Friend ReadOnly Property Key_Plus() As String
            Get
                Return ResourceManager.GetString("Key_Plus", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Power.
        '''</summary>
        Friend ReadOnly Property key_Power() As String
            Get
                Return ResourceManager.GetString("key_Power", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PowerOff.
        '''</summary>
        Friend ReadOnly Property key_PowerOff() As String
            Get
                Return ResourceManager.GetString("key_PowerOff", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PowerOn.
        '''</summary>
        Friend ReadOnly Property key_PowerOn() As String
            Get
                Return ResourceManager.GetString("key_PowerOn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Power On Event.
        '''</summary>
        Friend ReadOnly Property key_PowerOnEvent() As String
            Get
                Return ResourceManager.GetString("key_PowerOnEvent", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PreAnn.
        '''</summary>
        Friend ReadOnly Property key_PreAnnounceTone() As String
            Get
                Return ResourceManager.GetString("key_PreAnnounceTone", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Presets.
        '''</summary>
        Friend ReadOnly Property key_Presets() As String
            Get
                Return ResourceManager.GetString("key_Presets", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Priority.
        '''</summary>
        Friend ReadOnly Property key_Priority() As String
            Get
                Return ResourceManager.GetString("key_Priority", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Priority1.
        '''</summary>
        Friend ReadOnly Property key_Priority1() As String
            Get
                Return ResourceManager.GetString("key_Priority1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Priority2.
        '''</summary>
        Friend ReadOnly Property key_Priority2() As String
            Get
                Return ResourceManager.GetString("key_Priority2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to None.
        '''</summary>
        Friend ReadOnly Property Key_PriorityNone() As String
            Get
                Return ResourceManager.GetString("Key_PriorityNone", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PriorityS.
        '''</summary>
        Friend ReadOnly Property key_PriorityS() As String
            Get
                Return ResourceManager.GetString("key_PriorityS", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Progress.
        '''</summary>
        Friend ReadOnly Property Key_Progress() As String
            Get
                Return ResourceManager.GetString("Key_Progress", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Pulse.
        '''</summary>
        Friend ReadOnly Property key_Pulse() As String
            Get
                Return ResourceManager.GetString("key_Pulse", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Q.
        '''</summary>
        Friend ReadOnly Property key_Q() As String
            Get
                Return ResourceManager.GetString("key_Q", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Range.
        '''</summary>
        Friend ReadOnly Property key_Range() As String
            Get
                Return ResourceManager.GetString("key_Range", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ratio.
        '''</summary>
        Friend ReadOnly Property key_Ratio() As String
            Get
                Return ResourceManager.GetString("key_Ratio", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Ratio(detail).
        '''</summary>
        Friend ReadOnly Property key_RatioDetail() As String
            Get
                Return ResourceManager.GetString("key_RatioDetail", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Rc.
        '''</summary>
        Friend ReadOnly Property Key_RC001() As String
            Get
                Return ResourceManager.GetString("Key_RC001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Remote.
        '''</summary>
        Friend ReadOnly Property key_Remote() As String
            Get
                Return ResourceManager.GetString("key_Remote", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RemoteVol1.
        '''</summary>
        Friend ReadOnly Property key_RemoteVol1() As String
            Get
                Return ResourceManager.GetString("key_RemoteVol1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RemoteVol2.
        '''</summary>
        Friend ReadOnly Property key_RemoteVol2() As String
            Get
                Return ResourceManager.GetString("key_RemoteVol2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RemoteVolume.
        '''</summary>
        Friend ReadOnly Property key_RemoteVolume() As String
            Get
                Return ResourceManager.GetString("key_RemoteVolume", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Reserved.
        '''</summary>
        Friend ReadOnly Property Key_Reserved() As String
            Get
                Return ResourceManager.GetString("Key_Reserved", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Reserved BUSY-IN.
        '''</summary>
        Friend ReadOnly Property Key_ReservedBUSYIN() As String
            Get
                Return ResourceManager.GetString("Key_ReservedBUSYIN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Reserved CIN.
        '''</summary>
        Friend ReadOnly Property Key_ReservedCIN() As String
            Get
                Return ResourceManager.GetString("Key_ReservedCIN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Reserved Event.
        '''</summary>
        Friend ReadOnly Property Key_ReservedEVENT() As String
            Get
                Return ResourceManager.GetString("Key_ReservedEVENT", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Reserved Paging.
        '''</summary>
        Friend ReadOnly Property Key_ReservedPAGING() As String
            Get
                Return ResourceManager.GetString("Key_ReservedPAGING", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Reserved Zin.
        '''</summary>
        Friend ReadOnly Property Key_ReservedZIN() As String
            Get
                Return ResourceManager.GetString("Key_ReservedZIN", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to RingSignal.
        '''</summary>
        Friend ReadOnly Property key_RingSignal() As String
            Get
                Return ResourceManager.GetString("key_RingSignal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Rm.
        '''</summary>
        Friend ReadOnly Property Key_RmSwTrigger() As String
            Get
                Return ResourceManager.GetString("Key_RmSwTrigger", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Route.
        '''</summary>
        Friend ReadOnly Property key_Route() As String
            Get
                Return ResourceManager.GetString("key_Route", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SampleTime.
        '''</summary>
        Friend ReadOnly Property key_SampleTime() As String
            Get
                Return ResourceManager.GetString("key_SampleTime", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Save.
        '''</summary>
        Friend ReadOnly Property key_Save() As String
            Get
                Return ResourceManager.GetString("key_Save", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Scene.
        '''</summary>
        Friend ReadOnly Property key_Scene() As String
            Get
                Return ResourceManager.GetString("key_Scene", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to A memo about the scene.
        '''</summary>
        Friend ReadOnly Property key_SceneExplanation() As String
            Get
                Return ResourceManager.GetString("key_SceneExplanation", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Scene No.
        '''</summary>
        Friend ReadOnly Property Key_SceneNo() As String
            Get
                Return ResourceManager.GetString("Key_SceneNo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Scene No. The scene under the present setting.
        '''</summary>
        Friend ReadOnly Property Key_SceneNoCurrentTitle() As String
            Get
                Return ResourceManager.GetString("Key_SceneNoCurrentTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Select SceneNo..
        '''</summary>
        Friend ReadOnly Property Key_SceneNoSelect() As String
            Get
                Return ResourceManager.GetString("Key_SceneNoSelect", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Sec.
        '''</summary>
        Friend ReadOnly Property key_Sec() As String
            Get
                Return ResourceManager.GetString("key_Sec", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Sensitivity.
        '''</summary>
        Friend ReadOnly Property key_Sensitivity() As String
            Get
                Return ResourceManager.GetString("key_Sensitivity", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Signal.
        '''</summary>
        Friend ReadOnly Property key_Signal() As String
            Get
                Return ResourceManager.GetString("key_Signal", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SingleOutput.
        '''</summary>
        Friend ReadOnly Property key_SingleOutput() As String
            Get
                Return ResourceManager.GetString("key_SingleOutput", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Slot No.
        '''</summary>
        Friend ReadOnly Property Key_SlotNo() As String
            Get
                Return ResourceManager.GetString("Key_SlotNo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SlotSetting.
        '''</summary>
        Friend ReadOnly Property key_SlotSetting() As String
            Get
                Return ResourceManager.GetString("key_SlotSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq1.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq1() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq10.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq10() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq11.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq11() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq12.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq12() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq13.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq13() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq13", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq14.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq14() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq14", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq15.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq15() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq15", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq16.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq16() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq16", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq2.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq2() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq3.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq3() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq4.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq4() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq5.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq5() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq6.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq6() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq7.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq7() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq7", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq8.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq8() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq8", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SpeakerEq9.
        '''</summary>
        Friend ReadOnly Property key_SpeakerEq9() As String
            Get
                Return ResourceManager.GetString("key_SpeakerEq9", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Inputcanceled.
        '''</summary>
        Friend ReadOnly Property Key_SpEq0() As String
            Get
                Return ResourceManager.GetString("Key_SpEq0", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to model Number.
        '''</summary>
        Friend ReadOnly Property Key_SpEq1() As String
            Get
                Return ResourceManager.GetString("Key_SpEq1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Cancel.
        '''</summary>
        Friend ReadOnly Property Key_SpEq10() As String
            Get
                Return ResourceManager.GetString("Key_SpEq10", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input.
        '''</summary>
        Friend ReadOnly Property Key_SpEq11() As String
            Get
                Return ResourceManager.GetString("Key_SpEq11", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input and write.
        '''</summary>
        Friend ReadOnly Property Key_SpEq12() As String
            Get
                Return ResourceManager.GetString("Key_SpEq12", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Set flat .
        '''</summary>
        Friend ReadOnly Property Key_SpEq13() As String
            Get
                Return ResourceManager.GetString("Key_SpEq13", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Enter, please.
        '''</summary>
        Friend ReadOnly Property Key_SpEq14() As String
            Get
                Return ResourceManager.GetString("Key_SpEq14", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Crosspoint Gain.
        '''</summary>
        Friend ReadOnly Property Key_SpEq15() As String
            Get
                Return ResourceManager.GetString("Key_SpEq15", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input volume.
        '''</summary>
        Friend ReadOnly Property Key_SpEq16() As String
            Get
                Return ResourceManager.GetString("Key_SpEq16", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input.
        '''</summary>
        Friend ReadOnly Property Key_SpEq17() As String
            Get
                Return ResourceManager.GetString("Key_SpEq17", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to As of January 1, 1970.
        '''</summary>
        Friend ReadOnly Property Key_SpEq18() As String
            Get
                Return ResourceManager.GetString("Key_SpEq18", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Second to after January 1, 1900.
        '''</summary>
        Friend ReadOnly Property Key_SpEq19() As String
            Get
                Return ResourceManager.GetString("Key_SpEq19", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Inputvolume.
        '''</summary>
        Friend ReadOnly Property Key_SpEq2() As String
            Get
                Return ResourceManager.GetString("Key_SpEq2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input LIN-COUT threshold.
        '''</summary>
        Friend ReadOnly Property Key_SpEq20() As String
            Get
                Return ResourceManager.GetString("Key_SpEq20", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input the 9000 modules No..
        '''</summary>
        Friend ReadOnly Property Key_SpEq21() As String
            Get
                Return ResourceManager.GetString("Key_SpEq21", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input-out.
        '''</summary>
        Friend ReadOnly Property Key_SpEq22() As String
            Get
                Return ResourceManager.GetString("Key_SpEq22", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input CIN-COUT threshold.
        '''</summary>
        Friend ReadOnly Property Key_SpEq23() As String
            Get
                Return ResourceManager.GetString("Key_SpEq23", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input LIN-COUT threshold.
        '''</summary>
        Friend ReadOnly Property Key_SpEq24() As String
            Get
                Return ResourceManager.GetString("Key_SpEq24", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Crosspoint.
        '''</summary>
        Friend ReadOnly Property Key_SpEq25() As String
            Get
                Return ResourceManager.GetString("Key_SpEq25", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to MODULE.
        '''</summary>
        Friend ReadOnly Property Key_SpEq26() As String
            Get
                Return ResourceManager.GetString("Key_SpEq26", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Stimulus.
        '''</summary>
        Friend ReadOnly Property Key_SpEq27() As String
            Get
                Return ResourceManager.GetString("Key_SpEq27", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Execute.
        '''</summary>
        Friend ReadOnly Property Key_SpEq28() As String
            Get
                Return ResourceManager.GetString("Key_SpEq28", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Cross.
        '''</summary>
        Friend ReadOnly Property Key_SpEq29() As String
            Get
                Return ResourceManager.GetString("Key_SpEq29", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Inputthevalue.
        '''</summary>
        Friend ReadOnly Property Key_SpEq3() As String
            Get
                Return ResourceManager.GetString("Key_SpEq3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Delay.
        '''</summary>
        Friend ReadOnly Property Key_SpEq30() As String
            Get
                Return ResourceManager.GetString("Key_SpEq30", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Numbertoserialization.
        '''</summary>
        Friend ReadOnly Property Key_SpEq31() As String
            Get
                Return ResourceManager.GetString("Key_SpEq31", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Address.
        '''</summary>
        Friend ReadOnly Property Key_SpEq32() As String
            Get
                Return ResourceManager.GetString("Key_SpEq32", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Number of equipment.
        '''</summary>
        Friend ReadOnly Property Key_SpEq33() As String
            Get
                Return ResourceManager.GetString("Key_SpEq33", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Output volume.
        '''</summary>
        Friend ReadOnly Property Key_SpEq34() As String
            Get
                Return ResourceManager.GetString("Key_SpEq34", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input Line.
        '''</summary>
        Friend ReadOnly Property Key_SpEq35() As String
            Get
                Return ResourceManager.GetString("Key_SpEq35", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Key_SpEq4() As String
            Get
                Return ResourceManager.GetString("Key_SpEq4", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Key_SpEq5() As String
            Get
                Return ResourceManager.GetString("Key_SpEq5", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Key_SpEq6() As String
            Get
                Return ResourceManager.GetString("Key_SpEq6", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Key_SpEq7() As String
            Get
                Return ResourceManager.GetString("Key_SpEq7", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Key_SpEq8() As String
            Get
                Return ResourceManager.GetString("Key_SpEq8", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property Key_SpEq9() As String
            Get
                Return ResourceManager.GetString("Key_SpEq9", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Step.
        '''</summary>
        Friend ReadOnly Property key_Step() As String
            Get
                Return ResourceManager.GetString("key_Step", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Stop.
        '''</summary>
        Friend ReadOnly Property key_Stop() As String
            Get
                Return ResourceManager.GetString("key_Stop", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SyncOut.
        '''</summary>
        Friend ReadOnly Property key_SyncOut() As String
            Get
                Return ResourceManager.GetString("key_SyncOut", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to T001.
        '''</summary>
        Friend ReadOnly Property key_T001() As String
            Get
                Return ResourceManager.GetString("key_T001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Through.
        '''</summary>
        Friend ReadOnly Property key_Through() As String
            Get
                Return ResourceManager.GetString("key_Through", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to A9000M2 Setting Application.
        '''</summary>
        Friend ReadOnly Property key_TitleAbout() As String
            Get
                Return ResourceManager.GetString("key_TitleAbout", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Analog Noise Canceller Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleAn() As String
            Get
                Return ResourceManager.GetString("key_TitleAn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Base Setting.
        '''</summary>
        Friend ReadOnly Property Key_TitleBase() As String
            Get
                Return ResourceManager.GetString("Key_TitleBase", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CIN Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleCIn() As String
            Get
                Return ResourceManager.GetString("key_TitleCIn", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Comm Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleComm() As String
            Get
                Return ResourceManager.GetString("key_TitleComm", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Communications Setting Wizard.
        '''</summary>
        Friend ReadOnly Property Key_TitleCommWizard() As String
            Get
                Return ResourceManager.GetString("Key_TitleCommWizard", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Compressor/Gate.
        '''</summary>
        Friend ReadOnly Property key_TitleComp() As String
            Get
                Return ResourceManager.GetString("key_TitleComp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Configuration Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleConfig() As String
            Get
                Return ResourceManager.GetString("key_TitleConfig", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to COUT Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleCOut() As String
            Get
                Return ResourceManager.GetString("key_TitleCOut", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Crosspoint.
        '''</summary>
        Friend ReadOnly Property key_TitleCrosspoint() As String
            Get
                Return ResourceManager.GetString("key_TitleCrosspoint", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Delay Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleDelay() As String
            Get
                Return ResourceManager.GetString("key_TitleDelay", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Input EQ Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleEq() As String
            Get
                Return ResourceManager.GetString("key_TitleEq", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Event Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleEvent() As String
            Get
                Return ResourceManager.GetString("key_TitleEvent", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Firmware Upload Setting(Basic mode).
        '''</summary>
        Friend ReadOnly Property Key_TitleFirmUpload() As String
            Get
                Return ResourceManager.GetString("Key_TitleFirmUpload", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Fish Bone..
        '''</summary>
        Friend ReadOnly Property key_TitleFishBone() As String
            Get
                Return ResourceManager.GetString("key_TitleFishBone", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Initial Setting Wizard Setting.
        '''</summary>
        Friend ReadOnly Property Key_TitleInitWizard() As String
            Get
                Return ResourceManager.GetString("Key_TitleInitWizard", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to KeyLock Setting.
        '''</summary>
        Friend ReadOnly Property Key_TitleKeyLock() As String
            Get
                Return ResourceManager.GetString("Key_TitleKeyLock", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Load Save Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleLoadSave() As String
            Get
                Return ResourceManager.GetString("key_TitleLoadSave", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Module Setting.
        '''</summary>
        Friend ReadOnly Property Key_TitleModuleSetting() As String
            Get
                Return ResourceManager.GetString("Key_TitleModuleSetting", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Paging Setting.
        '''</summary>
        Friend ReadOnly Property key_TitlePaging() As String
            Get
                Return ResourceManager.GetString("key_TitlePaging", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Paging-Input Priority Setting.
        '''</summary>
        Friend ReadOnly Property Key_TitlePagingInputPriority() As String
            Get
                Return ResourceManager.GetString("Key_TitlePagingInputPriority", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Progress.
        '''</summary>
        Friend ReadOnly Property Key_TitleProgress() As String
            Get
                Return ResourceManager.GetString("Key_TitleProgress", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Remote Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleRemote() As String
            Get
                Return ResourceManager.GetString("key_TitleRemote", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Remote Crosspoint.
        '''</summary>
        Friend ReadOnly Property Key_TitleRmCrosspoint() As String
            Get
                Return ResourceManager.GetString("Key_TitleRmCrosspoint", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Remote Setting Wizard.
        '''</summary>
        Friend ReadOnly Property Key_TitleRmWizard() As String
            Get
                Return ResourceManager.GetString("Key_TitleRmWizard", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Serial Test.
        '''</summary>
        Friend ReadOnly Property Key_TitleSerialTest() As String
            Get
                Return ResourceManager.GetString("Key_TitleSerialTest", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to StartUp Screen.
        '''</summary>
        Friend ReadOnly Property key_TitleSplash() As String
            Get
                Return ResourceManager.GetString("key_TitleSplash", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Start Menu.
        '''</summary>
        Friend ReadOnly Property Key_TitleStartMenu() As String
            Get
                Return ResourceManager.GetString("Key_TitleStartMenu", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Trigger Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleTrigger() As String
            Get
                Return ResourceManager.GetString("key_TitleTrigger", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Upload Scene Setting.
        '''</summary>
        Friend ReadOnly Property Key_TitleUploadScene() As String
            Get
                Return ResourceManager.GetString("Key_TitleUploadScene", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Volume Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleVolume() As String
            Get
                Return ResourceManager.GetString("key_TitleVolume", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Zp Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleZp() As String
            Get
                Return ResourceManager.GetString("key_TitleZp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZP Out Setting.
        '''</summary>
        Friend ReadOnly Property key_TitleZpOut() As String
            Get
                Return ResourceManager.GetString("key_TitleZpOut", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Treble.
        '''</summary>
        Friend ReadOnly Property key_Treble() As String
            Get
                Return ResourceManager.GetString("key_Treble", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Trigger.
        '''</summary>
        Friend ReadOnly Property key_Trigger() As String
            Get
                Return ResourceManager.GetString("key_Trigger", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to TriggerS.
        '''</summary>
        Friend ReadOnly Property key_TriggerS() As String
            Get
                Return ResourceManager.GetString("key_TriggerS", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Type.
        '''</summary>
        Friend ReadOnly Property key_Type() As String
            Get
                Return ResourceManager.GetString("key_Type", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to TYPE.
        '''</summary>
        Friend ReadOnly Property key_TypeCapital() As String
            Get
                Return ResourceManager.GetString("key_TypeCapital", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Upload SceneNo.
        '''</summary>
        Friend ReadOnly Property Key_UploadSceneNo() As String
            Get
                Return ResourceManager.GetString("Key_UploadSceneNo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Use.
        '''</summary>
        Friend ReadOnly Property key_Use() As String
            Get
                Return ResourceManager.GetString("key_Use", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Utility.
        '''</summary>
        Friend ReadOnly Property key_Utility() As String
            Get
                Return ResourceManager.GetString("key_Utility", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Valid for.
        '''</summary>
        Friend ReadOnly Property key_ValidFor() As String
            Get
                Return ResourceManager.GetString("key_ValidFor", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Version.
        '''</summary>
        Friend ReadOnly Property key_Version() As String
            Get
                Return ResourceManager.GetString("key_Version", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Volume.
        '''</summary>
        Friend ReadOnly Property key_Volume() As String
            Get
                Return ResourceManager.GetString("key_Volume", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Volume Down.
        '''</summary>
        Friend ReadOnly Property key_VolumeDown() As String
            Get
                Return ResourceManager.GetString("key_VolumeDown", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Volume UP.
        '''</summary>
        Friend ReadOnly Property key_VolumeUp() As String
            Get
                Return ResourceManager.GetString("key_VolumeUp", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Vox.
        '''</summary>
        Friend ReadOnly Property key_Vox() As String
            Get
                Return ResourceManager.GetString("key_Vox", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Vox Ch.
        '''</summary>
        Friend ReadOnly Property Key_VoxCh() As String
            Get
                Return ResourceManager.GetString("Key_VoxCh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to VoxDucker.
        '''</summary>
        Friend ReadOnly Property key_VoxDucker() As String
            Get
                Return ResourceManager.GetString("key_VoxDucker", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This finishes setting and application ends..
        '''</summary>
        Friend ReadOnly Property key_WarningAppClose1() As String
            Get
                Return ResourceManager.GetString("key_WarningAppClose1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Download is executed..
        '''</summary>
        Friend ReadOnly Property key_WarningAppClose2() As String
            Get
                Return ResourceManager.GetString("key_WarningAppClose2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do you execute the download?.
        '''</summary>
        Friend ReadOnly Property key_WarningAppClose3() As String
            Get
                Return ResourceManager.GetString("key_WarningAppClose3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Close the Setting View.
        '''</summary>
        Friend ReadOnly Property key_WarningAppCloseTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningAppCloseTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This finishes setting and Scene data down load  ends..
        '''</summary>
        Friend ReadOnly Property key_WarningDownload1() As String
            Get
                Return ResourceManager.GetString("key_WarningDownload1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Scene Data down load is executed..
        '''</summary>
        Friend ReadOnly Property key_WarningDownload2() As String
            Get
                Return ResourceManager.GetString("key_WarningDownload2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do you execute the download?.
        '''</summary>
        Friend ReadOnly Property key_WarningDownload3() As String
            Get
                Return ResourceManager.GetString("key_WarningDownload3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Close theScene Data Download.
        '''</summary>
        Friend ReadOnly Property key_WarningDownloadTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningDownloadTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This finishes setting of EQ Setting..
        '''</summary>
        Friend ReadOnly Property key_WarningEQClose1() As String
            Get
                Return ResourceManager.GetString("key_WarningEQClose1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to EQ Setting is executed..
        '''</summary>
        Friend ReadOnly Property key_WarningEQClose2() As String
            Get
                Return ResourceManager.GetString("key_WarningEQClose2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do you execute the EQ Setting?.
        '''</summary>
        Friend ReadOnly Property key_WarningEQClose3() As String
            Get
                Return ResourceManager.GetString("key_WarningEQClose3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Close the EQ Setting View.
        '''</summary>
        Friend ReadOnly Property key_WarningEQCloseTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningEQCloseTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This finishes setting of Connector.
        '''</summary>
        Friend ReadOnly Property key_WarningIOConfClose1() As String
            Get
                Return ResourceManager.GetString("key_WarningIOConfClose1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Connector setting of port of A and B are executed..
        '''</summary>
        Friend ReadOnly Property key_WarningIOConfClose2() As String
            Get
                Return ResourceManager.GetString("key_WarningIOConfClose2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do you execute the connecto setting?.
        '''</summary>
        Friend ReadOnly Property key_WarningIOConfClose3() As String
            Get
                Return ResourceManager.GetString("key_WarningIOConfClose3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Close the Connector Setting View.
        '''</summary>
        Friend ReadOnly Property key_WarningIOConfCloseTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningIOConfCloseTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to &apos;That groups listed below are changed by the mode.&apos;.
        '''</summary>
        Friend ReadOnly Property key_WarningMode1() As String
            Get
                Return ResourceManager.GetString("key_WarningMode1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to &apos;However, that group of initialization which has 
        '''Xxxxx _ _ _ _ Normal&apos; doesn&apos;t change..
        '''</summary>
        Friend ReadOnly Property key_WarningMode2() As String
            Get
                Return ResourceManager.GetString("key_WarningMode2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do you want to change the mode?.
        '''</summary>
        Friend ReadOnly Property key_WarningMode3() As String
            Get
                Return ResourceManager.GetString("key_WarningMode3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to &apos;That groups listed below are changed by the Modules Setting.&apos;.
        '''</summary>
        Friend ReadOnly Property key_WarningModel1() As String
            Get
                Return ResourceManager.GetString("key_WarningModel1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to &apos;However, that group of initialization which has 
        '''Xxxxx _ _ _ _ Normal&apos; doesn&apos;t change..
        '''</summary>
        Friend ReadOnly Property key_WarningModel2() As String
            Get
                Return ResourceManager.GetString("key_WarningModel2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do you want to change Modules?.
        '''</summary>
        Friend ReadOnly Property key_WarningModel3() As String
            Get
                Return ResourceManager.GetString("key_WarningModel3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mode has come to be different from this machine.
        '''</summary>
        Friend ReadOnly Property key_WarningModelTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningModelTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Mode has come to be different from this machine.
        '''</summary>
        Friend ReadOnly Property key_WarningModeTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningModeTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Select Channel and SubMode.
        '''</summary>
        Friend ReadOnly Property Key_WarningNotSelectAsignedValue() As String
            Get
                Return ResourceManager.GetString("Key_WarningNotSelectAsignedValue", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This finishes setting and application ends..
        '''</summary>
        Friend ReadOnly Property key_WarningOpen1() As String
            Get
                Return ResourceManager.GetString("key_WarningOpen1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Reading of Setting file is d执行するね?.
        '''</summary>
        Friend ReadOnly Property key_WarningOpen2() As String
            Get
                Return ResourceManager.GetString("key_WarningOpen2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Can I complete this setup?.
        '''</summary>
        Friend ReadOnly Property key_WarningOpen3() As String
            Get
                Return ResourceManager.GetString("key_WarningOpen3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Close Setting View.
        '''</summary>
        Friend ReadOnly Property key_WarningOpenTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningOpenTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to With paging in the current mode, END cannot be executed..
        '''</summary>
        Friend ReadOnly Property Key_WarningPagingMode() As String
            Get
                Return ResourceManager.GetString("Key_WarningPagingMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to End of paging mode.
        '''</summary>
        Friend ReadOnly Property Key_WarningPagingModeTitle() As String
            Get
                Return ResourceManager.GetString("Key_WarningPagingModeTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to This finishes setting and Scene data down load  ends..
        '''</summary>
        Friend ReadOnly Property key_WarningSceneLoad1() As String
            Get
                Return ResourceManager.GetString("key_WarningSceneLoad1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Scene Data down load is executed..
        '''</summary>
        Friend ReadOnly Property key_WarningSceneLoad2() As String
            Get
                Return ResourceManager.GetString("key_WarningSceneLoad2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do you execute the download?.
        '''</summary>
        Friend ReadOnly Property key_WarningSceneLoad3() As String
            Get
                Return ResourceManager.GetString("key_WarningSceneLoad3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Don&apos;t open the Setting View before pressing the Select button in scene setting..
        '''</summary>
        Friend ReadOnly Property key_WarningSceneLoadComplete2() As String
            Get
                Return ResourceManager.GetString("key_WarningSceneLoadComplete2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Failure Scene Data load.
        '''</summary>
        Friend ReadOnly Property key_WarningSceneLoadCompleteTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningSceneLoadCompleteTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The Title of the Setting Screen Scene load.
        '''</summary>
        Friend ReadOnly Property key_WarningSceneLoadTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningSceneLoadTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Don&apos;t open the Setting View before pressing the Select button in scene setting..
        '''</summary>
        Friend ReadOnly Property key_WarningSceneSaveComplete2() As String
            Get
                Return ResourceManager.GetString("key_WarningSceneSaveComplete2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Failure Scene Data save.
        '''</summary>
        Friend ReadOnly Property key_WarningSceneSaveCompleteTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningSceneSaveCompleteTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Scene Save impossibility, Over eq281-point of input Channel groups of simultaneous not beeing selected.
        '''</summary>
        Friend ReadOnly Property key_WarningSceneSaveSpEqOver() As String
            Get
                Return ResourceManager.GetString("key_WarningSceneSaveSpEqOver", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Select ExclusiveMode…….
        '''</summary>
        Friend ReadOnly Property Key_WarningSelectExclusiveMode() As String
            Get
                Return ResourceManager.GetString("Key_WarningSelectExclusiveMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to &apos;That groups listed below are changed by the Submode.&apos;.
        '''</summary>
        Friend ReadOnly Property key_WarningSubMode1() As String
            Get
                Return ResourceManager.GetString("key_WarningSubMode1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to &apos;However, items included in simultaneously setting do not change with this method even in pre-or same input channel.&apos;.
        '''</summary>
        Friend ReadOnly Property key_WarningSubMode2() As String
            Get
                Return ResourceManager.GetString("key_WarningSubMode2", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Do you want to change SubMode?.
        '''</summary>
        Friend ReadOnly Property key_WarningSubMode3() As String
            Get
                Return ResourceManager.GetString("key_WarningSubMode3", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Submode has come to be different from A9000M2.
        '''</summary>
        Friend ReadOnly Property key_WarningSubModeTitle() As String
            Get
                Return ResourceManager.GetString("key_WarningSubModeTitle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZM9001.
        '''</summary>
        Friend ReadOnly Property key_Zm9001() As String
            Get
                Return ResourceManager.GetString("key_Zm9001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZM9002.
        '''</summary>
        Friend ReadOnly Property key_Zm9002() As String
            Get
                Return ResourceManager.GetString("key_Zm9002", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZM9011.
        '''</summary>
        Friend ReadOnly Property Key_Zm9011() As String
            Get
                Return ResourceManager.GetString("Key_Zm9011", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Link.
        '''</summary>
        Friend ReadOnly Property Key_Zm9011To9014LItem() As String
            Get
                Return ResourceManager.GetString("Key_Zm9011To9014LItem", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZM9012.
        '''</summary>
        Friend ReadOnly Property Key_Zm9012() As String
            Get
                Return ResourceManager.GetString("Key_Zm9012", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZM9013.
        '''</summary>
        Friend ReadOnly Property Key_Zm9013() As String
            Get
                Return ResourceManager.GetString("Key_Zm9013", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZM9014.
        '''</summary>
        Friend ReadOnly Property Key_Zm9014() As String
            Get
                Return ResourceManager.GetString("Key_Zm9014", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Address.
        '''</summary>
        Friend ReadOnly Property Key_ZmAddress() As String
            Get
                Return ResourceManager.GetString("Key_ZmAddress", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Cities in order.
        '''</summary>
        Friend ReadOnly Property Key_ZmAdrCurrent() As String
            Get
                Return ResourceManager.GetString("Key_ZmAdrCurrent", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Allocation.
        '''</summary>
        Friend ReadOnly Property Key_ZmAllocation() As String
            Get
                Return ResourceManager.GetString("Key_ZmAllocation", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AlternativeSelect.
        '''</summary>
        Friend ReadOnly Property Key_ZmAlternativeSelect() As String
            Get
                Return ResourceManager.GetString("Key_ZmAlternativeSelect", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to AssignedCh.
        '''</summary>
        Friend ReadOnly Property Key_ZmAssignedCh() As String
            Get
                Return ResourceManager.GetString("Key_ZmAssignedCh", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to CrossPointChange.
        '''</summary>
        Friend ReadOnly Property Key_ZmCrossPointChange() As String
            Get
                Return ResourceManager.GetString("Key_ZmCrossPointChange", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to FactorSelect.
        '''</summary>
        Friend ReadOnly Property Key_ZmFactorSelect() As String
            Get
                Return ResourceManager.GetString("Key_ZmFactorSelect", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to min.
        '''</summary>
        Friend ReadOnly Property Key_Zmin() As String
            Get
                Return ResourceManager.GetString("Key_Zmin", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to InputVolume.
        '''</summary>
        Friend ReadOnly Property Key_ZmInputVolume() As String
            Get
                Return ResourceManager.GetString("Key_ZmInputVolume", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ItemAddress.
        '''</summary>
        Friend ReadOnly Property Key_ZmItemAddress() As String
            Get
                Return ResourceManager.GetString("Key_ZmItemAddress", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ItemModel.
        '''</summary>
        Friend ReadOnly Property Key_ZmItemModel() As String
            Get
                Return ResourceManager.GetString("Key_ZmItemModel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Level.
        '''</summary>
        Friend ReadOnly Property Key_ZmLevel() As String
            Get
                Return ResourceManager.GetString("Key_ZmLevel", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to L Item.
        '''</summary>
        Friend ReadOnly Property Key_ZmLItem() As String
            Get
                Return ResourceManager.GetString("Key_ZmLItem", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Number of Equipment.
        '''</summary>
        Friend ReadOnly Property Key_ZmNumberOfEquipment() As String
            Get
                Return ResourceManager.GetString("Key_ZmNumberOfEquipment", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Outputvolume.
        '''</summary>
        Friend ReadOnly Property Key_ZmOutputVolume() As String
            Get
                Return ResourceManager.GetString("Key_ZmOutputVolume", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PagingSwitch.
        '''</summary>
        Friend ReadOnly Property Key_ZmPagingSwitch() As String
            Get
                Return ResourceManager.GetString("Key_ZmPagingSwitch", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PointContactSwitch.
        '''</summary>
        Friend ReadOnly Property Key_ZmPointContactSwitch() As String
            Get
                Return ResourceManager.GetString("Key_ZmPointContactSwitch", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PortA.
        '''</summary>
        Friend ReadOnly Property Key_ZmPortA() As String
            Get
                Return ResourceManager.GetString("Key_ZmPortA", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PortB.
        '''</summary>
        Friend ReadOnly Property Key_ZmPortB() As String
            Get
                Return ResourceManager.GetString("Key_ZmPortB", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SceneChange.
        '''</summary>
        Friend ReadOnly Property Key_ZmSceneChange() As String
            Get
                Return ResourceManager.GetString("Key_ZmSceneChange", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SelectionSystem.
        '''</summary>
        Friend ReadOnly Property Key_ZmSelectionSystem() As String
            Get
                Return ResourceManager.GetString("Key_ZmSelectionSystem", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Simultaneous Selet.
        '''</summary>
        Friend ReadOnly Property Key_ZmSimultaneousSelet() As String
            Get
                Return ResourceManager.GetString("Key_ZmSimultaneousSelet", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to SlotNo.
        '''</summary>
        Friend ReadOnly Property Key_ZmSlotNo() As String
            Get
                Return ResourceManager.GetString("Key_ZmSlotNo", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Toggle.
        '''</summary>
        Friend ReadOnly Property Key_ZmToggle() As String
            Get
                Return ResourceManager.GetString("Key_ZmToggle", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to VolLed.
        '''</summary>
        Friend ReadOnly Property Key_ZmVolLed() As String
            Get
                Return ResourceManager.GetString("Key_ZmVolLed", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Zone.
        '''</summary>
        Friend ReadOnly Property key_Zone() As String
            Get
                Return ResourceManager.GetString("key_Zone", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZP001.
        '''</summary>
        Friend ReadOnly Property key_ZP001() As String
            Get
                Return ResourceManager.GetString("key_ZP001", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZP Mode Auto.
        '''</summary>
        Friend ReadOnly Property Key_ZpModeAuto() As String
            Get
                Return ResourceManager.GetString("Key_ZpModeAuto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZP Mode Group.
        '''</summary>
        Friend ReadOnly Property Key_ZpModeGroup() As String
            Get
                Return ResourceManager.GetString("Key_ZpModeGroup", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZP Mode Manual.
        '''</summary>
        Friend ReadOnly Property Key_ZpModeManual() As String
            Get
                Return ResourceManager.GetString("Key_ZpModeManual", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Zp Trigger Auto.
        '''</summary>
        Friend ReadOnly Property Key_ZpTriggerAuto() As String
            Get
                Return ResourceManager.GetString("Key_ZpTriggerAuto", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Zp Trigger Group.
        '''</summary>
        Friend ReadOnly Property Key_ZpTriggerGroup() As String
            Get
                Return ResourceManager.GetString("Key_ZpTriggerGroup", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to ZP Trigger Manual.
        '''</summary>
        Friend ReadOnly Property Key_ZpTriggerManual() As String
            Get
                Return ResourceManager.GetString("Key_ZpTriggerManual", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LastBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LastBack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Left_Matrix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Left_Matrix", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Left_Matrix1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Left_Matrix1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LeftChBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LeftChBack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property LeftChBack1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("LeftChBack1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Icon similar to (Icon).
        '''</summary>
        Friend ReadOnly Property logo() As System.Drawing.Icon
            Get
                Dim obj As Object = ResourceManager.GetObject("logo", resourceCulture)
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Lpf6dB() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Lpf6dB", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Matrix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Matrix", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OrangeMark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OrangeMark", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OutPointMark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OutPointMark", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OutputCh1Line() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OutputCh1Line", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OutputCh2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OutputCh2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OutputCh2Line() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OutputCh2Line", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OutputCh3Line() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OutputCh3Line", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property OutputCh4Line() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("OutputCh4Line", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Paging_SliderTick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Paging_SliderTick", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PagingPanel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PagingPanel", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PEQ() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PEQ", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PointMark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PointMark", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PointMark_GrayBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PointMark_GrayBack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PointMark_Opp() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PointMark_Opp", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PointMark_Opposite() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PointMark_Opposite", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PointMark_Under() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PointMark_Under", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PowerOnBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PowerOnBack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property PriorityBox() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("PriorityBox", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property RemoteGroupBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("RemoteGroupBack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Right_Matrix() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Right_Matrix", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Right_Matrix1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Right_Matrix1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Right_Matrix2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Right_Matrix2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Scene1Back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Scene1Back", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Scene2Back() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Scene2Back", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Serial1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Serial1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Serial2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Serial2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SerialLineBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SerialLineBack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SkyblueMark() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SkyblueMark", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SliderBack() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SliderBack", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SliderTick() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SliderTick", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SlotNoSelect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SlotNoSelect", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property SlotSelect() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("SlotSelect", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property splash_screen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("splash_screen", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VoxPanel() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VoxPanel", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property VoxPanelMask() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("VoxPanelMask", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zm9011_pf1e() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zm9011_pf1e", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zm9012_pf1e() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zm9012_pf1e", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zm9013_pf1e() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zm9013_pf1e", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property zm9014_pf1e() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("zm9014_pf1e", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ZmInLine1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZmInLine1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ZmInLine2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ZmInLine2", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
