Option Strict On
Option Explicit On

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources
        
        Private resourceMan As Global.System.Resources.ResourceManager
        
        Private resourceCulture As Global.System.Globalization.CultureInfo
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TrueTestUI.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property ActiveAlign() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("ActiveAlign", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property AllFilesString() As String
            Get
                Return ResourceManager.GetString("AllFilesString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property AreYouWantDeleteMeasurementMessage() As String
            Get
                Return ResourceManager.GetString("AreYouWantDeleteMeasurementMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property BackUpCopyIsBeingUsedString() As String
            Get
                Return ResourceManager.GetString("BackUpCopyIsBeingUsedString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property BitmapString() As String
            Get
                Return ResourceManager.GetString("BitmapString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Blobs() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Blobs", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CalibrationDatabaseString() As String
            Get
                Return ResourceManager.GetString("CalibrationDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CameraCalibrationString() As String
            Get
                Return ResourceManager.GetString("CameraCalibrationString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CameraMeasurementsString() As String
            Get
                Return ResourceManager.GetString("CameraMeasurementsString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ChangeLanguageMessage() As String
            Get
                Return ResourceManager.GetString("ChangeLanguageMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ChinesePRCString() As String
            Get
                Return ResourceManager.GetString("ChinesePRCString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ChineseTWString() As String
            Get
                Return ResourceManager.GetString("ChineseTWString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CIEColorChartString() As String
            Get
                Return ResourceManager.GetString("CIEColorChartString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CouldntFindSequenceString() As String
            Get
                Return ResourceManager.GetString("CouldntFindSequenceString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CouldntInitializeCameraString() As String
            Get
                Return ResourceManager.GetString("CouldntInitializeCameraString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CouldntInitializeSequenceControlString() As String
            Get
                Return ResourceManager.GetString("CouldntInitializeSequenceControlString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CouldntreateewSequenceString() As String
            Get
                Return ResourceManager.GetString("CouldntreateewSequenceString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CouldntreateNewMeasurementDatbaseString() As String
            Get
                Return ResourceManager.GetString("CouldntreateNewMeasurementDatbaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CouldntWriteToSequenceFileString() As String
            Get
                Return ResourceManager.GetString("CouldntWriteToSequenceFileString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CreateDatabaseString() As String
            Get
                Return ResourceManager.GetString("CreateDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CreateMeasurementDatabaseString() As String
            Get
                Return ResourceManager.GetString("CreateMeasurementDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CreateNewSequenceString() As String
            Get
                Return ResourceManager.GetString("CreateNewSequenceString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CrossSectionChartString() As String
            Get
                Return ResourceManager.GetString("CrossSectionChartString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property CyclePowerMessage() As String
            Get
                Return ResourceManager.GetString("CyclePowerMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property DatabaseCurrentlyOpenedMessage() As String
            Get
                Return ResourceManager.GetString("DatabaseCurrentlyOpenedMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property DatabaseNoExistMessage() As String
            Get
                Return ResourceManager.GetString("DatabaseNoExistMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property DatabaseString() As String
            Get
                Return ResourceManager.GetString("DatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property DefaultString() As String
            Get
                Return ResourceManager.GetString("DefaultString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property DeleteBitmap() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("DeleteBitmap", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property DemoCamString() As String
            Get
                Return ResourceManager.GetString("DemoCamString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property DescriptionString() As String
            Get
                Return ResourceManager.GetString("DescriptionString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property DontSaveImagesString() As String
            Get
                Return ResourceManager.GetString("DontSaveImagesString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property EnglishString() As String
            Get
                Return ResourceManager.GetString("EnglishString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property FailedToDoSequenceFileBackupString() As String
            Get
                Return ResourceManager.GetString("FailedToDoSequenceFileBackupString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property FailedToReadOriginalSequenceFileString() As String
            Get
                Return ResourceManager.GetString("FailedToReadOriginalSequenceFileString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property FFTImageString() As String
            Get
                Return ResourceManager.GetString("FFTImageString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property FinalAnalysisImageString() As String
            Get
                Return ResourceManager.GetString("FinalAnalysisImageString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property FirmwareUpdatedMessage() As String
            Get
                Return ResourceManager.GetString("FirmwareUpdatedMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property FirmwareUpdateString() As String
            Get
                Return ResourceManager.GetString("FirmwareUpdateString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property GetFileListMessage() As String
            Get
                Return ResourceManager.GetString("GetFileListMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property HistogramChartString() As String
            Get
                Return ResourceManager.GetString("HistogramChartString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property InvalidCalibrationDatabaseString() As String
            Get
                Return ResourceManager.GetString("InvalidCalibrationDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property InvalidMeasurementDatabaseString() As String
            Get
                Return ResourceManager.GetString("InvalidMeasurementDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property JapaneseString() As String
            Get
                Return ResourceManager.GetString("JapaneseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property KoreanString() As String
            Get
                Return ResourceManager.GetString("KoreanString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property License() As String
            Get
                Return ResourceManager.GetString("License", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property LocalContrastString() As String
            Get
                Return ResourceManager.GetString("LocalContrastString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property MeasurementDatabaseString() As String
            Get
                Return ResourceManager.GetString("MeasurementDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property NumberString() As String
            Get
                Return ResourceManager.GetString("NumberString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property OpenProMetricDatabaseString() As String
            Get
                Return ResourceManager.GetString("OpenProMetricDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property OpenString() As String
            Get
                Return ResourceManager.GetString("OpenString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property OpenString1() As String
            Get
                Return ResourceManager.GetString("OpenString1", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property OpenTheMergedDatabaseMessage() As String
            Get
                Return ResourceManager.GetString("OpenTheMergedDatabaseMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property PressYesOpenExistingSequenceNoCreateNewString() As String
            Get
                Return ResourceManager.GetString("PressYesOpenExistingSequenceNoCreateNewString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ProMetricDatabaseString() As String
            Get
                Return ResourceManager.GetString("ProMetricDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ProMetricMeasurementDatabaseString() As String
            Get
                Return ResourceManager.GetString("ProMetricMeasurementDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ProMetricString() As String
            Get
                Return ResourceManager.GetString("ProMetricString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property RADAImageString() As String
            Get
                Return ResourceManager.GetString("RADAImageString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ReferenceString() As String
            Get
                Return ResourceManager.GetString("ReferenceString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property RestartApplicationMessage() As String
            Get
                Return ResourceManager.GetString("RestartApplicationMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SaveImagesToDBString() As String
            Get
                Return ResourceManager.GetString("SaveImagesToDBString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SaveSequenceSetupString() As String
            Get
                Return ResourceManager.GetString("SaveSequenceSetupString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SelectCameraCalibrationString() As String
            Get
                Return ResourceManager.GetString("SelectCameraCalibrationString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SelectMeasToExportMessage() As String
            Get
                Return ResourceManager.GetString("SelectMeasToExportMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SequenceFileBackUpString() As String
            Get
                Return ResourceManager.GetString("SequenceFileBackUpString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SequenceFileString() As String
            Get
                Return ResourceManager.GetString("SequenceFileString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SequenceString() As String
            Get
                Return ResourceManager.GetString("SequenceString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SetCalibrationDatabaseString() As String
            Get
                Return ResourceManager.GetString("SetCalibrationDatabaseString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SetDatabaseMessage() As String
            Get
                Return ResourceManager.GetString("SetDatabaseMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Settings() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Settings", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Splash_720x480_1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Splash_720x480_1", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized resource of type System.Drawing.Bitmap.
        '''</summary>
        Friend ReadOnly Property Splash_Screen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ResourceManager.GetObject("Splash_Screen", resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property SyntheticMeasurementString() As String
            Get
                Return ResourceManager.GetString("SyntheticMeasurementString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property TemperatureHighString() As String
            Get
                Return ResourceManager.GetString("TemperatureHighString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property TemperatureLowString() As String
            Get
                Return ResourceManager.GetString("TemperatureLowString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property TemperatureOKString() As String
            Get
                Return ResourceManager.GetString("TemperatureOKString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property TemperatureUnknownString() As String
            Get
                Return ResourceManager.GetString("TemperatureUnknownString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property ThreeDPlotString() As String
            Get
                Return ResourceManager.GetString("ThreeDPlotString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property TwoDPlotString() As String
            Get
                Return ResourceManager.GetString("TwoDPlotString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property UseDatabaseAutoString() As String
            Get
                Return ResourceManager.GetString("UseDatabaseAutoString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property UseDatabaseUserSelectString() As String
            Get
                Return ResourceManager.GetString("UseDatabaseUserSelectString", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string.
        '''</summary>
        Friend ReadOnly Property UseStringCamera() As String
            Get
                Return ResourceManager.GetString("UseStringCamera", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
