''' <summary>
''' Reads an equipment description text file into one string and then parses it into arrays of
''' telescope, camera, eyepiece and barlow objects. LoadEquipmentTypes must run first, because
''' LoadTypes only works on the text held in String_EquipmentTypes. LoadTypes walks that text line
''' by line and feeds each line to a Class_LineParser, treating the first token as a keyword. A
''' block-start keyword creates a new object of the named kind, an end keyword closes the block, and
''' any other keyword sets one field on the object created last. The four loaded counters double as
''' the index of that current object in each array.
''' </summary>
Module ModuleEquipmentTypes

    Public Class Class_EquipmentTypes
        ''' <summary>
        ''' Raw text of the whole equipment file, as read by LoadEquipmentTypes; LoadTypes parses it
        ''' and Show displays it unchanged.
        ''' </summary>
        Public m_String_EquipmentTypes As String

        Public Property String_EquipmentTypes() As String
            Get
                Return m_String_EquipmentTypes
            End Get
            Set(ByVal Value As String)
                m_String_EquipmentTypes = Value
            End Set
        End Property

        Public m_GlobalSystem As New ClassSystem.Class_GlobalSystem

        ''' <summary>
        ''' Count of telescopes parsed so far, and also the index of the last one created. LoadTypes
        ''' never resets it, so parsing twice appends a second copy after the first.
        ''' </summary>
        Public m_loadedTelescopes As Integer
        Public Property loadedTelescopes() As Integer
            Get
                Return m_loadedTelescopes
            End Get
            Set(ByVal Value As Integer)
                m_loadedTelescopes = Value
            End Set
        End Property

        ''' <summary>
        ''' An upper bound of 300 gives slots 0 to 300. Because the counter is incremented before
        ''' each store, slot 0 stays Nothing and at most 300 telescopes fit; a 301st block raises
        ''' IndexOutOfRangeException.
        ''' </summary>
        Public m_Telescope(300) As Class_Telescope

        Public m_loadedEyepieces As Integer
        Public Property loadedEyepieces() As Integer
            Get
                Return m_loadedEyepieces
            End Get
            Set(ByVal Value As Integer)
                m_loadedEyepieces = Value
            End Set
        End Property

        ''' <summary>
        ''' Eyepieces use slots 1 to 200 the same way, and the camera and barlow arrays below follow
        ''' the same rule.
        ''' </summary>
        Public m_Eyepiece(200) As Class_Eyepiece

        Public m_loadedCameras As Integer
        Public Property loadedCameras() As Integer
            Get
                Return m_loadedCameras
            End Get
            Set(ByVal Value As Integer)
                m_loadedCameras = Value
            End Set
        End Property

        Public m_Camera(200) As Class_Camera

        Public m_loadedBarlows As Integer
        Public Property loadedBarlows() As Integer
            Get
                Return m_loadedBarlows
            End Get
            Set(ByVal Value As Integer)
                m_loadedBarlows = Value
            End Set
        End Property

        Public m_Barlow(200) As Class_Barlow

        ''' <summary>
        ''' Replaces String_EquipmentTypes with the full file contents. FileMode.Open throws if the
        ''' file does not exist, and FileShare.Read still lets other readers open the file
        ''' meanwhile.
        ''' </summary>
        Public Sub LoadEquipmentTypes(ByVal filename As String)
            Dim FileStream As New IO.FileStream(filename, _
                    IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            ' StreamReader detects a byte order mark and otherwise decodes the file as UTF-8.
            Dim sr As New IO.StreamReader(FileStream)
            String_EquipmentTypes = sr.ReadToEnd
            sr.Close()
            FileStream.Close()

        End Sub

        Public Sub WriteEquipmentTypes()
            Dim file As String = "C:\TEST.TXT"
            Dim FileStream As New IO.FileStream(file, _
                    IO.FileMode.OpenOrCreate, IO.FileAccess.Write, _
                    IO.FileShare.None)
            Dim sw As New IO.StreamWriter(FileStream)
            sw.WriteLine("This is a sample line of text.")
            sw.Close()
            FileStream.Close()
        End Sub

        ''' <summary>
        ''' Shows the raw unparsed text, not the loaded objects.
        ''' </summary>
        Public Sub Show()
            MessageBox.Show(String_EquipmentTypes)
        End Sub

        Public Sub Initialize()

        End Sub


        Private Function TelescopeIsOk(ByVal teleskop As Class_Telescope)
            Dim TelescopeIstOk As Boolean = True

            If teleskop.m_focallength = 0 Or teleskop.m_aperture = 0 Then
                TelescopeIstOk = False
            End If

            Return TelescopeIstOk

        End Function


        ''' <summary>
        ''' Parses String_EquipmentTypes into the equipment arrays. For example, the lines
        ''' START_OF_BLOCK TELESCOPE, then OPTICS_FOCALLENGTH 1000, then END_OF_BLOCK (written with
        ''' the constants' values) raise loadedTelescopes from 0 to 1, create m_Telescope(1) and set
        ''' its focal length to 1000. Keywords that are not valid for the current block kind, or
        ''' that appear outside any block, are ignored without error.
        ''' </summary>
        Public Sub LoadTypes()
            Dim lookingIntoBlock As Boolean = False
            Dim currentBlock As String = ""
            Dim pos As Integer
            Dim currentBlockhasBeenRead As Boolean = False


            Dim parser As New Class_LineParser
            ' startpos and pos are 1-based positions, as used by InStr and Mid.
            Dim startpos As Integer = 1
            Do
                ' pos is the next line feed at or after startpos. When none is left, pos is set
                ' one past the end, so a final line without a trailing line feed is still taken.
                pos = InStr(startpos, String_EquipmentTypes, vbLf)
                If pos = 0 Then pos = Len(String_EquipmentTypes) + 1
                ' pos equal to startpos means a line feed sits right at startpos, so empty lines
                ' are skipped without touching the parser. Lines holding only a carriage return
                ' from CRLF files do pass through, but extractArg strips the CR, which gives an
                ' empty keyword that matches nothing.
                If pos <> startpos Then
                    ' The line feed itself is excluded. A preceding carriage return stays in the
                    ' text and is removed later by extractArg.
                    parser.zeile = Mid(String_EquipmentTypes, startpos, pos - startpos)
                    ' Lines whose first non-space character is # are skipped entirely.
                    If parser.isComment = False Then
                        ' check start or end
                        If parser.extractArg(1) = START_OF_BLOCK Then
                            currentBlock = parser.extractArg(2)
                            'check if Block is allowed
                            If currentBlock = TELESCOPE Or currentBlock = CAMERA Or currentBlock = EYEPIECE Or currentBlock = BARLOW Then
                                lookingIntoBlock = True
                                currentBlockhasBeenRead = True
                                Select Case currentBlock
                                    Case TELESCOPE
                                        ' The counter is incremented first and the object stored
                                        ' second, so the counter always equals the index of the
                                        ' object that the keyword lines below fill in.
                                        loadedTelescopes = loadedTelescopes + 1
                                        m_Telescope(loadedTelescopes) = New Class_Telescope

                                    Case CAMERA
                                        loadedCameras = loadedCameras + 1
                                        m_Camera(loadedCameras) = New Class_Camera

                                    Case EYEPIECE
                                        loadedEyepieces = loadedEyepieces + 1
                                        m_Eyepiece(loadedEyepieces) = New Class_Eyepiece

                                    Case BARLOW
                                        loadedBarlows = loadedBarlows + 1
                                        m_Barlow(loadedBarlows) = New Class_Barlow
                                End Select

                            End If


                        ElseIf parser.extractArg(1) = END_OF_BLOCK Then
                            lookingIntoBlock = False
                            currentBlock = ""
                        Else
                            ' Each keyword stores only argument 2, which is the first token after
                            ' the keyword or bracketed text such as [Some Model Name] with its
                            ' spaces kept. A repeated keyword overwrites the earlier value.
                            If lookingIntoBlock = True Then
                                 Select Case currentBlock

                                    Case TELESCOPE
                                        ' Telescope blocks accept the product keywords plus
                                        ' optical type, subtype, focal length, lens counts and
                                        ' aperture; any other keyword is dropped.
                                        Select Case parser.extractArg(1)
                                            Case PRODUCT_MODEL
                                                m_Telescope(loadedTelescopes).m_model = parser.extractArg(2)
                                            Case PRODUCT_MANUFACTURER
                                                m_Telescope(loadedTelescopes).m_manufacturer = parser.extractArg(2)
                                            Case PRODUCT_INTERNET
                                                m_Telescope(loadedTelescopes).m_internet = parser.extractArg(2)
                                            Case PRODUCT_WEIGHT
                                                m_Telescope(loadedTelescopes).m_weight = parser.extractArg(2)
                                                
                                                Case OPTICS_TYPE
                                                    m_Telescope(loadedTelescopes).m_type = parser.extractArg(2)
                                                Case OPTICS_SUBTYPE
                                                    m_Telescope(loadedTelescopes).m_subtype = parser.extractArg(2)
                                                Case OPTICS_FOCALLENGTH
                                                    m_Telescope(loadedTelescopes).m_focallength = parser.extractArg(2)
                                                Case OPTICS_LENSES
                                                    m_Telescope(loadedTelescopes).m_countOfLenses = parser.extractArg(2)
                                                Case OPTICS_LENSGROUPS
                                                    m_Telescope(loadedTelescopes).m_countOfLensgroups = parser.extractArg(2)
                                                Case TELESCOPE_APERTURE
                                                    m_Telescope(loadedTelescopes).m_aperture = parser.extractArg(2)
                                        End Select

                                    Case EYEPIECE
                                        Select Case parser.extractArg(1)
                                            Case PRODUCT_MODEL
                                                m_Eyepiece(loadedEyepieces).m_model = parser.extractArg(2)
                                            Case PRODUCT_MANUFACTURER
                                                m_Eyepiece(loadedEyepieces).m_manufacturer = parser.extractArg(2)
                                            Case PRODUCT_INTERNET
                                                m_Eyepiece(loadedEyepieces).m_internet = parser.extractArg(2)
                                            Case PRODUCT_WEIGHT
                                                m_Eyepiece(loadedEyepieces).m_weight = parser.extractArg(2)
                                                
                                                Case OPTICS_FOCALLENGTH
                                                    ' Unlike the other fields, the eyepiece focal length
                                                    ' is parsed explicitly with Convert.ToSingle. That
                                                    ' call uses the current culture's decimal separator
                                                    ' and throws FormatException on non-numeric text.
                                                    m_Eyepiece(loadedEyepieces).m_focallength = Convert.ToSingle(parser.extractArg(2))
                                                Case OPTICS_TYPE
                                                    m_Eyepiece(loadedEyepieces).m_type = parser.extractArg(2)
                                                Case OPTICS_SUBTYPE
                                                    m_Eyepiece(loadedEyepieces).m_subtype = parser.extractArg(2)
                                                Case OPTICS_LENSES
                                                    m_Eyepiece(loadedEyepieces).m_countOfLenses = parser.extractArg(2)
                                                Case OPTICS_LENSGROUPS
                                                    m_Eyepiece(loadedEyepieces).m_countOfLensgroups = parser.extractArg(2)
                                                Case EYEPIECE_FOV
                                                    m_Eyepiece(loadedEyepieces).fov = parser.extractArg(2)
                                        End Select


                                    Case BARLOW
                                        Select Case parser.extractArg(1)
                                            Case PRODUCT_MODEL
                                                m_Barlow(loadedBarlows).m_model = parser.extractArg(2)
                                            Case PRODUCT_MANUFACTURER
                                                m_Barlow(loadedBarlows).m_manufacturer = parser.extractArg(2)
                                            Case PRODUCT_INTERNET
                                                m_Barlow(loadedBarlows).m_internet = parser.extractArg(2)
                                            Case PRODUCT_WEIGHT
                                                m_Barlow(loadedBarlows).m_weight = parser.extractArg(2)
                                                
                                                Case OPTICS_TYPE
                                                    m_Barlow(loadedBarlows).m_type = parser.extractArg(2)
                                                Case OPTICS_SUBTYPE
                                                    m_Barlow(loadedBarlows).m_subtype = parser.extractArg(2)
                                                Case OPTICS_LENSES
                                                    m_Barlow(loadedBarlows).m_countOfLenses = parser.extractArg(2)
                                                Case OPTICS_LENSGROUPS
                                                    m_Barlow(loadedBarlows).m_countOfLensgroups = parser.extractArg(2)
                                                Case BARLOW_MULTIPLIER
                                                    m_Barlow(loadedBarlows).m_multiplier = parser.extractArg(2)
                                        End Select


                                    Case CAMERA
                                        Select Case parser.extractArg(1)
                                            Case PRODUCT_MODEL
                                                m_Camera(loadedCameras).m_model = parser.extractArg(2)
                                            Case PRODUCT_MANUFACTURER
                                                m_Camera(loadedCameras).m_manufacturer = parser.extractArg(2)
                                            Case PRODUCT_INTERNET
                                                m_Camera(loadedCameras).m_internet = parser.extractArg(2)
                                            Case PRODUCT_WEIGHT
                                                m_Camera(loadedCameras).m_weight = parser.extractArg(2)
                                                
                                            ' Camera blocks accept no optics keywords; only the
                                            ' product and sensor keywords are stored.
                                            Case CAMERA_PIXELSIZEX
                                                m_Camera(loadedCameras).m_pixelSizeX = parser.extractArg(2)
                                            Case CAMERA_PIXELSIZEY
                                                m_Camera(loadedCameras).m_pixelSizeY = parser.extractArg(2)
                                            Case CAMERA_CHIPSIZEXPIXEL
                                                m_Camera(loadedCameras).m_chipSizeXPixel = parser.extractArg(2)
                                            Case CAMERA_CHIPSIZEYPIXEL
                                                m_Camera(loadedCameras).m_chipSizeYPixel = parser.extractArg(2)
                                            Case CAMERA_CHIPSIZEX
                                                m_Camera(loadedCameras).m_chipSizeX = parser.extractArg(2)
                                            Case CAMERA_CHIPSIZEY
                                                m_Camera(loadedCameras).m_chipSizeY = parser.extractArg(2)
                                            Case CAMERA_COOLING
                                                m_Camera(loadedCameras).m_cooling = parser.extractArg(2)
                                            Case CAMERA_COLORCHIP
                                                m_Camera(loadedCameras).m_colorchip = parser.extractArg(2)
                                            Case CAMERA_FULLWELLCAPACITY
                                                m_Camera(loadedCameras).m_fullwellcapacity = parser.extractArg(2)
                                            Case CAMERA_SYSTEMGAIN
                                                m_Camera(loadedCameras).m_systemgain = parser.extractArg(2)
                                            Case CAMERA_CHIPTYPE
                                                m_Camera(loadedCameras).m_chiptype = parser.extractArg(2)
                                            Case CAMERA_BINNINGMAX
                                                m_Camera(loadedCameras).m_binningmax = parser.extractArg(2)
                                            Case CAMERA_READNOISE
                                                m_Camera(loadedCameras).m_readnoise = parser.extractArg(2)
                                            ' The colour channel factors are matched by literal
                                            ' keyword text rather than named constants, so the
                                            ' file must spell them exactly this way, in the same
                                            ' case.
                                            Case "RED_CHANNEL_FACTOR"
                                                m_Camera(loadedCameras).m_RedChannelFactor = parser.extractArg(2)
                                            Case "GREEN_CHANNEL_FACTOR"
                                                m_Camera(loadedCameras).m_GreenChannelFactor = parser.extractArg(2)
                                            Case "BLUE_CHANNEL_FACTOR"
                                                m_Camera(loadedCameras).m_BlueChannelFactor = parser.extractArg(2)
                                        End Select


                                End Select

                            End If

                        End If
                    End If

                End If
                ' Steps past the line feed to the first character of the next line.
                startpos = pos + 1

            Loop While startpos < Len(String_EquipmentTypes)
        End Sub

    End Class

End Module
