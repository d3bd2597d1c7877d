' Stand-in for the measurement database of the maker's measurement engine, which can't be had.
' The database is one XML file written by this DataSet; each measurement's values are in a PNG
' image beside it, named in the FileName column.
Namespace RiPMEngine

    Public Class MeasurementDataSet
        Inherits DataSet

        ''' <summary>The measurement database that the engine has open.</summary>
        Public Shared Property DatabaseFile As String

        Public Sub New()
            DataSetName = "MeasurementDataSet"
            AddTable("Measurement", "MeasID", "DataType", "DateTime", "SerialNumber", "PatternSetupName", "PatternName", "SequenceName", "Analysis", "Description", "FileName")
            AddTable("Analysis", "AnalysisID", "DataType", "SerialNumber", "PatternName", "AnalysisDescription", "SequenceName", "FileName")
            AddTable("Setup", "PatternSetupName", "SetupName", "Values")
        End Sub

        Private Sub AddTable(ByVal name As String, ByVal ParamArray columns As String())
            Dim table As DataTable = Tables.Add(name)
            For Each column As String In columns
                Select Case column
                    Case "MeasID", "AnalysisID"
                        With table.Columns.Add(column, GetType(Integer))
                            .AutoIncrement = True
                            .AutoIncrementSeed = 1
                            table.PrimaryKey = {table.Columns(column)}
                        End With
                    Case "DataType"
                        table.Columns.Add(column, GetType(Integer))
                    Case "DateTime"
                        table.Columns.Add(column, GetType(Date))
                    Case Else
                        table.Columns.Add(column, GetType(String))
                End Select
            Next
        End Sub

        ''' <summary>The folder of the open database, where the measurement images are.</summary>
        Public Shared ReadOnly Property Folder As String
            Get
                Return Path.GetDirectoryName(Path.GetFullPath(DatabaseFile))
            End Get
        End Property

        Public Sub Fill()
            Clear()
            If File.Exists(DatabaseFile) Then ReadXml(DatabaseFile, XmlReadMode.IgnoreSchema)
            AcceptChanges()
        End Sub

        Public Sub Save()
            AcceptChanges()
            WriteXml(DatabaseFile)
        End Sub

        ''' <summary>Removes the measurements and their images, and saves.</summary>
        Public Sub DeleteMeasurements(ByVal MeasIDs As List(Of Integer))
            For Each id As Integer In MeasIDs
                Dim row As DataRow = Tables("Measurement").Rows.Find(id)
                If row Is Nothing Then Continue For
                File.Delete(Path.Combine(Folder, CStr(row("FileName"))))
                row.Delete()
            Next
            Save()
        End Sub

        ''' <summary>Saves the image beside the database and adds it as a synthetic measurement.</summary>
        Public Function AddSyntheticMeasurement(ByVal image As Bitmap, ByVal description As String, ByVal patternSetupName As String) As Integer
            Dim row As DataRow = Tables("Measurement").NewRow()
            row("DataType") = TrueTestEngine.AnalysisImageTypeEnum.SyntheticMeasurement
            row("DateTime") = Now
            row("PatternSetupName") = patternSetupName
            row("Description") = description
            row("FileName") = "synthetic" & CStr(row("MeasID")) & ".png"
            image.Save(Path.Combine(Folder, CStr(row("FileName"))), Imaging.ImageFormat.Png)
            Tables("Measurement").Rows.Add(row)
            Save()
            Return CInt(row("MeasID"))
        End Function

        ''' <summary>Copies the measurements and their images into another database file, creating it when new.</summary>
        Public Sub ExportMeasurements(ByVal MeasIDs As List(Of Integer), ByVal targetFile As String)
            Dim target As New MeasurementDataSet()
            If File.Exists(targetFile) Then target.ReadXml(targetFile, XmlReadMode.IgnoreSchema)
            Dim targetFolder As String = Path.GetDirectoryName(Path.GetFullPath(targetFile))
            For Each id As Integer In MeasIDs
                Dim row As DataRow = target.Tables("Measurement").NewRow()
                Dim source As DataRow = Tables("Measurement").Rows.Find(id)
                For Each column As DataColumn In Tables("Measurement").Columns
                    If column.ColumnName <> "MeasID" Then row(column.ColumnName) = source(column)
                Next
                row("FileName") = Path.GetFileNameWithoutExtension(targetFile) & CStr(row("MeasID")) & ".png"
                File.Copy(Path.Combine(Folder, CStr(source("FileName"))), Path.Combine(targetFolder, CStr(row("FileName"))), True)
                target.Tables("Measurement").Rows.Add(row)
            Next
            target.WriteXml(targetFile)
        End Sub

    End Class

    ''' <summary>Stand-in for the engine's measurement: one row of the database and its image.</summary>
    Public Class PMMeasurementF
        Inherits RadiantCommon.MeasurementBase

        Private ReadOnly mRow As DataRow

        Public Sub New(ByVal row As DataRow)
            MyBase.New(Path.Combine(MeasurementDataSet.Folder, CStr(row("FileName"))))
            mRow = row
        End Sub

        Public ReadOnly Property Row As DataRow
            Get
                Return mRow
            End Get
        End Property

        Public ReadOnly Property MeasID As Integer
            Get
                Return CInt(mRow("MeasID"))
            End Get
        End Property

        Public ReadOnly Property PatternSetupName As String
            Get
                Return mRow("PatternSetupName").ToString()
            End Get
        End Property

        Public Property Description As String
            Get
                Return mRow("Description").ToString()
            End Get
            Set(ByVal value As String)
                mRow("Description") = value
            End Set
        End Property
    End Class

End Namespace
