''' <summary>
''' Tests Class_EquipmentTypes through its two-step load. LoadEquipmentTypes reads a file into
''' String_EquipmentTypes, and LoadTypes then parses that text into the m_Telescope, m_Eyepiece,
''' m_Barlow and m_Camera arrays and their loaded counters. The cases cover the sample file, a
''' second file loaded after the first, and the lines the parser skips.
''' </summary>
Public Class EquipmentTypesTests
    ''' <summary>
    ''' Setting String_EquipmentTypes directly skips the file step, so parsing can be tested on
    ''' inline text with LF line ends.
    ''' </summary>
    Private Function Loaded(text As String) As ModuleEquipmentTypes.Class_EquipmentTypes
        Dim types As New ModuleEquipmentTypes.Class_EquipmentTypes With {.String_EquipmentTypes = text}
        types.LoadTypes()
        Return types
    End Function

    <Fact>
    Public Sub TheSampleFileLoadsEveryRecordFromIndexOne()
        Dim types As New ModuleEquipmentTypes.Class_EquipmentTypes
        types.LoadEquipmentTypes(SampleFile)
        types.LoadTypes()

        ' The sample file holds two records of each kind. Index 0 stays Nothing because records
        ' start at 1.
        Assert.Equal({2, 2, 2, 2}, {types.loadedTelescopes, types.loadedEyepieces, types.loadedBarlows, types.loadedCameras})
        Assert.Null(types.m_Telescope(0))
        Assert.Equal("Newton 200/1000", types.m_Telescope(1).m_model)
        Assert.Equal("https://example.com/newton", types.m_Telescope(1).m_internet)
        Assert.Equal(200.0F, types.m_Telescope(1).m_aperture)
        Assert.Equal("FH", types.m_Telescope(2).m_subtype)
        Assert.Equal(68.0F, types.m_Eyepiece(2).fov)
        Assert.Equal(0.5F, types.m_Barlow(2).m_multiplier)
        Assert.Equal(1.2F, types.m_Camera(1).m_RedChannelFactor)
        Assert.Equal(1600, types.m_Camera(1).m_chipSizeXPixel)
        Assert.Equal("YES", types.m_Camera(2).m_colorchip)
    End Sub

    <Fact>
    Public Sub ASecondCrLfFileAppendsToTheFirst()
        ' This second file uses CRLF line ends. After it loads, its telescope takes index 3,
        ' record 1 is unchanged and the cameras stay at 2, so a second load adds to the arrays
        ' rather than replacing them.
        Dim second As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(second, "START TELESCOPE" & vbCrLf & "MODEL [Dob 300]" & vbCrLf & "APERTURE 300" & vbCrLf & "END" & vbCrLf)
        Dim types As New ModuleEquipmentTypes.Class_EquipmentTypes
        types.LoadEquipmentTypes(SampleFile)
        types.LoadTypes()
        types.LoadEquipmentTypes(second)
        types.LoadTypes()
        IO.File.Delete(second)

        Assert.Equal(3, types.loadedTelescopes)
        Assert.Equal(2, types.loadedCameras)
        Assert.Equal("Newton 200/1000", types.m_Telescope(1).m_model)
        Assert.Equal("Dob 300", types.m_Telescope(3).m_model)
        Assert.Equal(300.0F, types.m_Telescope(3).m_aperture)
        Assert.StartsWith("START TELESCOPE", types.String_EquipmentTypes)
    End Sub

    <Fact>
    Public Sub UnknownBlocksAndLinesOutsideABlockAreIgnored()
        ' The stray MODEL line, the MOUNT block and the APERTURE line after END are all dropped,
        ' so the aperture stays 0. The EYEPIECE block still counts even though it never reaches
        ' END.
        Dim types = Loaded("MODEL [Stray]" & vbLf & "START MOUNT" & vbLf & "MODEL [EQ6]" & vbLf & "END" & vbLf & vbLf &
                           "START TELESCOPE" & vbLf & "MODEL A" & vbLf & "MODEL B" & vbLf & "END" & vbLf & "APERTURE 99" & vbLf &
                           "START EYEPIECE" & vbLf & "# FOCALLENGTH 9" & vbLf & "FOCALLENGTH 12.5")
        Assert.Equal({1, 1, 0, 0}, {types.loadedTelescopes, types.loadedEyepieces, types.loadedBarlows, types.loadedCameras})
        ' A repeated keyword overwrites the earlier value.
        Assert.Equal("B", types.m_Telescope(1).m_model)
        Assert.Equal(0.0F, types.m_Telescope(1).m_aperture)
        ' The last line needs no line feed.
        Assert.Equal(12.5F, types.m_Eyepiece(1).m_focallength)
    End Sub
End Class
