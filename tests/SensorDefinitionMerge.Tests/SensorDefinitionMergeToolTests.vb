Imports System.IO
Imports System.Linq
Imports System.Xml.Linq
Imports Xunit

' Drives the tool through its own entry point, as a command line would, on small files in a
' temporary folder. Tests that change the current directory share one collection, so that they
' never run beside each other.
<Collection("CurrentDirectory")>
Public Class SensorDefinitionMergeToolTests
  Implements IDisposable

  ''' <summary>
  ''' The master holds three rows. Acc1 is a PREDEF row that survives the merge. Old is a USER row
  ''' that the merge drops. Lower has a lower-case predef ORIGIN, which the case-sensitive match
  ''' does not treat as PREDEF.
  ''' </summary>
  Private Const k_strMaster As String =
    "<SENSORMASTER>" &
    "<SENSOR NAME=""Acc1"" TYPE=""ACCELERATION"" ORIGIN=""PREDEF"" UNITS=""g"" SENSITIVITY=""100"" ICP_POWER=""ON"" OFFSET=""0"" />" &
    "<SENSOR NAME=""Old"" TYPE=""OTHERS"" ORIGIN=""USER"" UNITS=""V"" SENSITIVITY=""1"" ICP_POWER=""OFF"" OFFSET=""0"" />" &
    "<SENSOR NAME=""Lower"" TYPE=""ACCELERATION"" ORIGIN=""predef"" UNITS=""g"" SENSITIVITY=""1"" ICP_POWER=""ON"" OFFSET=""0"" />" &
    "</SENSORMASTER>"
  ''' <summary>
  ''' The user's PREDEF Acc1 loses to the master's Acc1. Mine's TYPE OTHERS comes out as VIBRATION.
  ''' Small's lower-case others is left alone. Lower is dropped because user is not USER.
  ''' </summary>
  Private Const k_strUser As String =
    "<SENSORMASTER>" &
    "<SENSOR NAME=""Acc1"" TYPE=""ACCELERATION"" ORIGIN=""PREDEF"" UNITS=""m/s2"" SENSITIVITY=""10"" ICP_POWER=""ON"" OFFSET=""0"" />" &
    "<SENSOR NAME=""Mine"" TYPE=""OTHERS"" ORIGIN=""USER"" UNITS=""mm/s"" SENSITIVITY=""5"" ICP_POWER=""OFF"" OFFSET=""1"" />" &
    "<SENSOR NAME=""Small"" TYPE=""others"" ORIGIN=""USER"" UNITS=""V"" SENSITIVITY=""2"" ICP_POWER=""OFF"" OFFSET=""0"" />" &
    "<SENSOR NAME=""Lower"" TYPE=""OTHERS"" ORIGIN=""user"" UNITS=""V"" SENSITIVITY=""3"" ICP_POWER=""OFF"" OFFSET=""0"" />" &
    "</SENSORMASTER>"
  ''' <summary>
  ''' xUnit builds a new class instance for each test, so these initializers give every test its own
  ''' fresh folder and remember the directory it started in.
  ''' </summary>
  Private ReadOnly m_strDir As String = Directory.CreateTempSubdirectory("sdm").FullName
  Private ReadOnly m_strOldDir As String = Directory.GetCurrentDirectory()

  Public Sub Dispose() Implements IDisposable.Dispose
    ' The starting directory is restored first, so the temporary folder is no longer the current
    ' directory when it and everything in it are deleted.
    Directory.SetCurrentDirectory(m_strOldDir)
    Directory.Delete(m_strDir, True)
  End Sub

  Private Function WriteFile(ByVal strName As String, ByVal strText As String) As String
    Dim strPath As String = Path.Combine(m_strDir, strName)
    File.WriteAllText(strPath, strText)
    Return strPath
  End Function

  ''' <summary>
  ''' Each SENSOR element becomes its attributes in document order, as name=value pairs joined by
  ''' bars, so one equality check covers attribute order, names and values together.
  ''' </summary>
  Private Shared Function ReadRows(ByVal strPath As String) As String()
    Return XDocument.Load(strPath).Root.Elements("SENSOR").Select(
      Function(x) String.Join("|", x.Attributes().Select(Function(a) a.Name.LocalName & "=" & a.Value))).ToArray()
  End Function

  ''' <summary>
  ''' Acc1 keeps the master's g and 100 rather than the user's m/s2 and 10, and the user's rows
  ''' follow in their own order.
  ''' </summary>
  Private Shared ReadOnly k_astrMerged As String() = {
    "NAME=Acc1|TYPE=ACCELERATION|ORIGIN=PREDEF|UNITS=g|SENSITIVITY=100|ICP_POWER=ON|OFFSET=0",
    "NAME=Mine|TYPE=VIBRATION|ORIGIN=USER|UNITS=mm/s|SENSITIVITY=5|ICP_POWER=OFF|OFFSET=1",
    "NAME=Small|TYPE=others|ORIGIN=USER|UNITS=V|SENSITIVITY=2|ICP_POWER=OFF|OFFSET=0"}

  ' Master PREDEF rows, then user USER rows; ORIGIN and TYPE match case-sensitively; UTF-16 with BOM.
  <Fact>
  Public Sub MergesThreeArguments()
    Dim strOut As String = Path.Combine(m_strDir, "Merged.cfg")
    Assert.Equal(0, SensorDefinitionMergeTool.Main(WriteFile("User.cfg", k_strUser), WriteFile("Master.cfg", k_strMaster), strOut))
    Assert.Equal(k_astrMerged, ReadRows(strOut))
    Dim abOut As Byte() = File.ReadAllBytes(strOut)
    ' FF FE is the little-endian UTF-16 byte order mark, and the next two bytes, 3C 00, are the
    ' opening angle bracket encoded in UTF-16.
    Assert.Equal(New Byte() {&HFF, &HFE, AscW("<"c), 0}, abOut.Take(4).ToArray())
  End Sub

  <Fact>
  Public Sub MergesDefaultFilesInCurrentDirectory()
    WriteFile("User-SensorOverrideList.cfg", k_strUser)
    WriteFile("Master-SensorOverrideList.cfg", k_strMaster)
    Directory.SetCurrentDirectory(m_strDir)
    ' With no arguments, Main reads User-SensorOverrideList.cfg and Master-SensorOverrideList.cfg
    ' from the current directory and writes SensorOverrideList.cfg beside them.
    Assert.Equal(0, SensorDefinitionMergeTool.Main())
    Assert.Equal(k_astrMerged, ReadRows(Path.Combine(m_strDir, "SensorOverrideList.cfg")))
  End Sub

  <Theory>
  <InlineData("-h")>
  <InlineData("-?")>
  Public Sub ShowsUsage(ByVal strOption As String)
    ' Both default inputs exist, so a missing output shows that the help option stops the merge
    ' rather than a lack of input.
    WriteFile("User-SensorOverrideList.cfg", k_strUser)
    WriteFile("Master-SensorOverrideList.cfg", k_strMaster)
    Directory.SetCurrentDirectory(m_strDir)
    Dim swError As New StringWriter()
    Dim twOldError As TextWriter = Console.Error
    ' Usage text goes to standard error, and the Finally puts the real writer back even when the
    ' assertion fails.
    Console.SetError(swError)
    Try
      Assert.Equal(0, SensorDefinitionMergeTool.Main(strOption))
    Finally
      Console.SetError(twOldError)
    End Try
    Assert.Contains("SensorDefinitionMerge UserXML MasterXML MergedXML", swError.ToString())
    Assert.False(File.Exists(Path.Combine(m_strDir, "SensorOverrideList.cfg")))
  End Sub

  ' Nothing stands for a missing user file. An older output file is replaced by the master.
  <Theory>
  <InlineData(Nothing)>
  <InlineData("<!DOCTYPE SENSORMASTER []><SENSORMASTER><SENSOR NAME=""a"" TYPE=""T"" ORIGIN=""USER"" UNITS=""V"" SENSITIVITY=""1"" ICP_POWER=""ON"" OFFSET=""0"" /></SENSORMASTER>")>
  <InlineData("<SENSORMASTER />")>
  <InlineData("<SENSORMASTER><SENSOR NAME=""a"" TYPE=""T"" ORIGIN=""USER"" UNITS=""V"" SENSITIVITY=""1"" ICP_POWER=""ON"" /></SENSORMASTER>")>
  Public Sub CopiesMasterWhenUserFileCannotBeMerged(ByVal strUser As String)
    ' The path is built without writing a file, so the Nothing case passes a user file that does
    ' not exist.
    Dim strUserPath As String = Path.Combine(m_strDir, "User.cfg")
    If strUser IsNot Nothing Then WriteFile("User.cfg", strUser)
    ' Pre-filling the output shows that the fallback replaces an existing file instead of leaving
    ' it.
    Dim strOut As String = WriteFile("Merged.cfg", "old output")
    Dim strMaster As String = WriteFile("Master.cfg", k_strMaster)
    Assert.Equal(0, SensorDefinitionMergeTool.Main(strUserPath, strMaster, strOut))
    ' A byte-for-byte match means the master is copied as it stands, not rewritten as UTF-16.
    Assert.Equal(File.ReadAllBytes(strMaster), File.ReadAllBytes(strOut))
  End Sub

  <Fact>
  Public Sub LoadsMergedFileIntoSensorMaster()
    Dim strOut As String = Path.Combine(m_strDir, "Merged.cfg")
    SensorDefinitionMergeTool.Main(WriteFile("User.cfg", k_strUser), WriteFile("Master.cfg", k_strMaster), strOut)
    Dim dsMaster As New SENSORMASTER()
    ' The merged file is read through the typed SENSORMASTER dataset, so its layout has to fit
    ' that schema.
    dsMaster.ReadXml(strOut)
    Assert.Equal(3, dsMaster.SENSOR.Count)
    ' Index 1 is Mine, the second row in merged order, and every column is compared as a string.
    Dim drMine As SENSORMASTER.SENSORRow = dsMaster.SENSOR(1)
    Assert.Equal({"Mine", "VIBRATION", "USER", "mm/s", "5", "OFF", "1"},
                 {drMine.NAME, drMine.TYPE, drMine.ORIGIN, drMine.UNITS, drMine.SENSITIVITY, drMine.ICP_POWER, drMine.OFFSET})
  End Sub
End Class
