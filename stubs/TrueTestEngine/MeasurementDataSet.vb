' Stand-in for the analysis engine's measurement database, which can't be had: the same XML file
' as the measurement engine's, whose Analysis table lists the analysis images.
Namespace TrueTestEngine

    Public Enum AnalysisImageTypeEnum
        CameraMeasurement
        SyntheticMeasurement
        FFTImage
        FinalAnalysisImage
        LocalContrast
        RADAImage
    End Enum

    Public Class MeasurementDataSet
        Inherits RiPMEngine.MeasurementDataSet
    End Class

End Namespace
