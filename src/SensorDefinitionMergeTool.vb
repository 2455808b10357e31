Imports System.Data
Imports System.Xml

Module SensorDefinitionMergeTool
  Private Const k_strUserXml As String = "User-SensorOverrideList.cfg"          ' -- The file with all user-defined sensors.
Private Const k_strMasterXml As String = "Master-SensorOverrideList.cfg"      ' -- The file with all pre-defined sensors that aren't included in User-SensorOverrideList.cfg.
Private Const k_strOutXml As String = "SensorOverrideList.cfg"                ' -- The resulting merged file.
Private Const k_strSensorTable As String = "SENSOR"
Private Const k_strNameCol As String = "NAME"
Private Const k_strTypeCol As String = "TYPE"
Private Const k_strOriginCol As String = "ORIGIN"
Private Const k_strUnitsCol As String = "UNITS"
Private Const k_strSensitivityCol As String = "SENSITIVITY"
Private Const k_strICPCol As String = "ICP_POWER"
Private Const k_strOffsetCol As String = "OFFSET"
Private Const k_strOriginPredef As String = "PREDEF"
Private Const k_strOriginUser As String = "USER"
Private Const k_strTypeOthers As String = "OTHERS"
Private Const k_strTypeVibration As String = "VIBRATION"

' *************************************************************************************************************************
'  This tool merges the pre-defined sensors in the master file with the user-defined sensors in the current user file
' to create the new sensor definition file.
' Note that sensors may differ from predefined to user-defined due to a unit change, but share the same name.
' Usage:
'   If the paths are the defaults included in this file, just run with no parameters.  Or:
'   SensorDefinitionMerge userXml masterXml outXml
' *************************************************************************************************************************
Function Main(ByVal ParamArray astrParams() As String) As Integer
  Try
    Dim bCopyMaster As Boolean
    Dim strUserXml As String
    Dim strMasterXml As String
    Dim strOutXml As String
    Dim wrOutput As XmlTextWriter = Nothing
    If astrParams.Length >= 3 Then
      strUserXml = astrParams(0)
      strMasterXml = astrParams(1)
      strOutXml = astrParams(2)
    Else
      ' With fewer than three arguments, anything other than -? or -h is ignored and the default
      ' file names are used.
      If (astrParams.Length >= 1) AndAlso _
         ((astrParams(0).ToUpper = "-?") OrElse (astrParams(0).ToUpper = "-H")) Then
        ShowUsage()
        Return 0
      End If
      strUserXml = k_strUserXml
      strMasterXml = k_strMasterXml
      strOutXml = k_strOutXml
    End If
    ' Load the files into DataSets.
    If Not System.IO.File.Exists(strUserXml) Then
      ' With no user file there is nothing to merge, so the master file is copied unchanged.
      bCopyMaster = True
    Else
      Try
        Dim xsSettings As New XmlReaderSettings()
        ' DTDs are rejected and no external resources are resolved while reading either file.
        xsSettings.ProhibitDtd = True
        xsSettings.XmlResolver = Nothing
        Dim dsUser As DataSet
        dsUser = New DataSet
        Using xrUser As XmlReader = XmlReader.Create(strUserXml, xsSettings)
          dsUser.ReadXml(xrUser)
        End Using
        ' GetSensorTable returns Nothing when there is no SENSOR table, so the Rows loop below
        ' throws and the catch falls back to copying the master file.
        Dim dtUserSensors As DataTable = GetSensorTable(dsUser)
        Dim dsMaster As DataSet
        dsMaster = New DataSet
        Using xrMaster As XmlReader = XmlReader.Create(strMasterXml, xsSettings)
          dsMaster.ReadXml(xrMaster)
        End Using
        Dim dtMasterSensors As DataTable = GetSensorTable(dsMaster)
        Dim dsMerged As DataSet
        dsMerged = New DataSet
        Dim dtSensors As DataTable = dsMerged.Tables.Add(k_strSensorTable)
        dtSensors.Columns.Add(k_strNameCol)
        dtSensors.Columns.Add(k_strTypeCol)
        dtSensors.Columns.Add(k_strOriginCol)
        dtSensors.Columns.Add(k_strUnitsCol)
        dtSensors.Columns.Add(k_strSensitivityCol)
        dtSensors.Columns.Add(k_strICPCol)
        dtSensors.Columns.Add(k_strOffsetCol)
        ' Move all pre-defined sensors from the master file.
        For Each drRow As DataRow In dtMasterSensors.Rows
          ' Object.Equals compares by value, so only rows whose ORIGIN is exactly "PREDEF"
          ' (case-sensitive) are taken; rows with any other origin, or none, are dropped.
          If (drRow(k_strOriginCol).Equals(k_strOriginPredef)) Then
            dtSensors.ImportRow(drRow)
          End If
        Next
        ' Keep all user-defined sensors from the user file.
        For Each drRow As DataRow In dtUserSensors.Rows
          If (drRow(k_strOriginCol).Equals(k_strOriginUser)) Then
            ' In the upgrade to unit types from "Others" to "Vibration",
            '  OTHERS type indicates the check if a conversion is needed.
            ' Only 'Others' type caused from upgrading is performed here.
            If (drRow(k_strTypeCol).Equals(k_strTypeOthers)) Then
              ' This changes only the in-memory copy of the user row; the user file itself is not
              ' rewritten.
              drRow(k_strTypeCol) = k_strTypeVibration
              drRow(k_strOriginCol) = k_strOriginUser
            End If
            ' ImportRow copies columns by name into the merged table, so attributes outside the
            ' seven columns above are lost. Master rows go in first, so predefined sensors always
            ' precede user sensors, and a name found in both files appears twice.
            dtSensors.ImportRow(drRow)
          End If
        Next
        ' Write out the new file.
        ' Encoding.Unicode writes UTF-16 with a byte order mark, and no XML declaration is
        ' written.
        wrOutput = New XmlTextWriter(strOutXml, System.Text.Encoding.Unicode)
        wrOutput.Formatting = Formatting.Indented
        wrOutput.WriteStartElement("SENSORMASTER")
        For Each drRow As DataRow In dtSensors.Rows
          wrOutput.WriteStartElement(k_strSensorTable)
          ' Each column value is converted implicitly to String, so every row must hold a value in
          ' all seven columns.
          wrOutput.WriteAttributeString(k_strNameCol, drRow(k_strNameCol))
          wrOutput.WriteAttributeString(k_strTypeCol, drRow(k_strTypeCol))
          wrOutput.WriteAttributeString(k_strOriginCol, drRow(k_strOriginCol))
          wrOutput.WriteAttributeString(k_strUnitsCol, drRow(k_strUnitsCol))
          wrOutput.WriteAttributeString(k_strSensitivityCol, drRow(k_strSensitivityCol))
          wrOutput.WriteAttributeString(k_strICPCol, drRow(k_strICPCol))
          wrOutput.WriteAttributeString(k_strOffsetCol, drRow(k_strOffsetCol))
          wrOutput.WriteFullEndElement()
        Next
        ' Close the XML tags and file
        wrOutput.WriteFullEndElement()
        wrOutput.Close()
        bCopyMaster = False
      Catch ex As Exception
        Console.WriteLine("Exception: {0}", ex.Message)
        ' A half-written output file is closed so that the master file can replace it.
        If wrOutput IsNot Nothing Then wrOutput.Close()
        bCopyMaster = True
      End Try
    End If
    If bCopyMaster Then
      ' On error, copy the master file over the output file.
      System.IO.File.Copy(strMasterXml, strOutXml, True)
    End If
  Catch ex As Exception
    Console.WriteLine("Exception: {0}", ex.Message)
    Return 1
  End Try
  ' The exit code is 0 when the output was written, by merging or by copying the master file.
  Return 0
End Function

  ''' <summary>
  ''' Returns the first table named exactly "SENSOR", or Nothing if there is none.
  ''' </summary>
  Function GetSensorTable(ByVal dsSensorDef As DataSet) As DataTable
    GetSensorTable = Nothing
    Dim dtCurTable As DataTable
    For Each dtCurTable In dsSensorDef.Tables
      If (dtCurTable.TableName.Equals(k_strSensorTable)) Then
        GetSensorTable = dtCurTable
        Exit Function
      End If
    Next
  End Function

  Public Sub ShowUsage()
    Dim se As System.IO.TextWriter

    se = Console.Error

    se.WriteLine("")
    se.WriteLine("SensorDefinitionMerge UserXML MasterXML MergedXML")
    se.WriteLine("")
    se.WriteLine("- merges pre-defined sensors from MasterXML with all other (user-defined")
    se.WriteLine("or user-modifiable) sensors from the UserXML.")
    se.WriteLine("")

  End Sub
End Module
