''' <summary>
''' Holds the settings for one simulator build: titles, documentation file names, keypad background
''' images and the on-screen position of each button. Both constructors call Load, which fills the
''' fields with one fixed configuration and takes its button layout from GetGhostButtonMap. Each
''' layout function starts from EmptyButtonGeometryMap, so every name in buttonlist gets an entry,
''' and then positions only the buttons that keypad style uses. The constructor taking a Simulator
''' also maps each button name to that form's PictureBox, so a layout entry and its control share
''' the same key.
''' </summary>
Class BuildConfigData

    ''' <summary>
    ''' This is a class rather than a structure so that map(key).Location = ... updates the stored
    ''' entry in place. With a structure, the dictionary indexer would return a copy.
    ''' </summary>
    Public Class LocationAndSize
        Public Location As Point
        Public Size As Size
    End Class

    Public ConfigName As String

    Public ApplicationTitle As String
    Public ProductName As String
    Public Logo As Image
    Public NoIcon As Boolean

    Public InstanceText As String

    Public KeypadBackgroundBasic As Bitmap
    Public KeypadBackgroundFullyLoaded As Bitmap
    Public KeypadBackgroundCR As Bitmap
    Public MenuTextBasic As String
    Public MenuTextFullyLoaded As String
    Public MenuTextCostReduced As String
    Public CostReducedModelSupported As Boolean
    ''' <summary>
    ''' Keyed by the names in buttonlist.
    ''' </summary>
    Public ButtonGeometryMap As Dictionary(Of String, LocationAndSize)
    ''' <summary>
    ''' Only the constructor that takes a Simulator fills this; the parameterless constructor leaves
    ''' it Nothing.
    ''' </summary>
    Public ButtonPictureBoxMap As Dictionary(Of String, PictureBox)

    Public Website As String
    Public Manual As String
    Public ModbusManual As String
    Public QuickInstall As String

    Public InstructionLabel As Bitmap

    ''' <summary>
    ''' These 23 button names key every geometry map and also ButtonPictureBoxMap.
    ''' </summary>
    Dim buttonlist As List(Of String) = New String() {"Cancel", "Close", "Delete", "Down", "History", "Install", "Left", "Open", "Right", "Select", "Shortcut", "Timers", "Up", "1", "2", "3", "4", "5", "6", "7", "8", "9", "0"}.ToList()

    ''' <summary>
    ''' Returns a new dictionary with one entry per name in buttonlist, each at (0,0) with size
    ''' (0,0), since Point and Size default to zero. Layout functions only overwrite entries, so any
    ''' button a style skips stays at the origin with zero size. Setting a name not in this list
    ''' would throw KeyNotFoundException, because the indexer is read before the property is
    ''' assigned.
    ''' </summary>
    Public Function EmptyButtonGeometryMap() As Dictionary(Of String, LocationAndSize)
        Dim output As New Dictionary(Of String, LocationAndSize)

        For Each b In buttonlist
            output(b) = New LocationAndSize
            output(b).Location = New Point
            output(b).Size = New Size
        Next
        Return output
    End Function

    ''' <summary>
    ''' Links each button name to the matching PictureBox on the given form. The keys match
    ''' buttonlist one for one.
    ''' </summary>
    Public Sub New(sim As Simulator)
        ButtonPictureBoxMap = New Dictionary(Of String, PictureBox)
        ButtonPictureBoxMap("Cancel") = sim.Button_Cancel
        ButtonPictureBoxMap("Close") = sim.Button_Close
        ButtonPictureBoxMap("Delete") = sim.Button_Delete
        ButtonPictureBoxMap("Down") = sim.Button_Down
        ButtonPictureBoxMap("History") = sim.Button_History
        ButtonPictureBoxMap("Install") = sim.Button_Install
        ButtonPictureBoxMap("Left") = sim.Button_Left
        ButtonPictureBoxMap("Open") = sim.Button_Open
        ButtonPictureBoxMap("Right") = sim.Button_Right
        ButtonPictureBoxMap("Select") = sim.Button_Select
        ButtonPictureBoxMap("Shortcut") = sim.Button_Shortcut
        ButtonPictureBoxMap("Timers") = sim.Button_Timers
        ButtonPictureBoxMap("Up") = sim.Button_Up
        ButtonPictureBoxMap("1") = sim.Button_1
        ButtonPictureBoxMap("2") = sim.Button_2
        ButtonPictureBoxMap("3") = sim.Button_3
        ButtonPictureBoxMap("4") = sim.Button_4
        ButtonPictureBoxMap("5") = sim.Button_5
        ButtonPictureBoxMap("6") = sim.Button_6
        ButtonPictureBoxMap("7") = sim.Button_7
        ButtonPictureBoxMap("8") = sim.Button_8
        ButtonPictureBoxMap("9") = sim.Button_9
        ButtonPictureBoxMap("0") = sim.Button_0

        Load()
    End Sub

    ''' <summary>
    ''' ButtonPictureBoxMap stays Nothing here, so this suits callers that only read settings, such
    ''' as the instruction image.
    ''' </summary>
    Public Sub New()

        Load()
    End Sub


    ''' <summary>
    ''' Ghost layout: the five top buttons sit in a row at y=143. The keypad uses columns x=172, 219
    ''' and 285 with rows at y=255, 305, 372 and 421; 0 is in the middle column with Cancel to its
    ''' right. Only locations are set, so every size stays (0,0).
    ''' </summary>
    Public Function GetGhostButtonMap() As Dictionary(Of String, LocationAndSize)
        Dim GhostButtonMap As Dictionary(Of String, LocationAndSize) = EmptyButtonGeometryMap()

        GhostButtonMap("Close").Location = New Point(145, 143)
        GhostButtonMap("Open").Location = New Point(197, 143)
        GhostButtonMap("Timers").Location = New Point(249, 143)
        GhostButtonMap("History").Location = New Point(304, 143)
        GhostButtonMap("Install").Location = New Point(376, 143)

        GhostButtonMap("1").Location = New Point(172, 255)
        GhostButtonMap("2").Location = New Point(219, 255)
        GhostButtonMap("3").Location = New Point(285, 255)

        GhostButtonMap("4").Location = New Point(172, 305)
        GhostButtonMap("5").Location = New Point(219, 305)
        GhostButtonMap("6").Location = New Point(285, 305)

        GhostButtonMap("7").Location = New Point(172, 372)
        GhostButtonMap("8").Location = New Point(219, 372)
        GhostButtonMap("9").Location = New Point(285, 372)

        GhostButtonMap("0").Location = New Point(219, 421)
        GhostButtonMap("Cancel").Location = New Point(285, 421)

        Return GhostButtonMap
    End Function
    ''' <summary>
    ''' Commander layout: the digits form a 40×40 grid with a 52 px column pitch (180, 232, 284) and
    ''' a 50 px row pitch (255 to 405), so 5 sits at (232,305). Close and Open share y=65 at
    ''' opposite sides, while Timers, History and Install run down the left edge at x=61.
    ''' </summary>
    Public Function GetCommanderButtonMap() As Dictionary(Of String, LocationAndSize)
        Dim CommanderButtonMap As Dictionary(Of String, LocationAndSize) = EmptyButtonGeometryMap()

        CommanderButtonMap("Close").Location = New Point(107, 65)
        CommanderButtonMap("Open").Location = New Point(349, 65)
        CommanderButtonMap("Timers").Location = New Point(61, 289)
        CommanderButtonMap("History").Location = New Point(61, 328)
        CommanderButtonMap("Install").Location = New Point(61, 414)

        CommanderButtonMap("1").Location = New Point(180, 255)
        CommanderButtonMap("1").Size = New Size(40, 40)
        CommanderButtonMap("2").Location = New Point(232, 255)
        CommanderButtonMap("2").Size = New Size(40, 40)
        CommanderButtonMap("3").Location = New Point(284, 255)
        CommanderButtonMap("3").Size = New Size(40, 40)

        CommanderButtonMap("4").Location = New Point(180, 305)
        CommanderButtonMap("4").Size = New Size(40, 40)
        CommanderButtonMap("5").Location = New Point(232, 305)
        CommanderButtonMap("5").Size = New Size(40, 40)
        CommanderButtonMap("6").Location = New Point(284, 305)
        CommanderButtonMap("6").Size = New Size(40, 40)

        CommanderButtonMap("7").Location = New Point(180, 355)
        CommanderButtonMap("7").Size = New Size(40, 40)
        CommanderButtonMap("8").Location = New Point(232, 355)
        CommanderButtonMap("8").Size = New Size(40, 40)
        CommanderButtonMap("9").Location = New Point(284, 355)
        CommanderButtonMap("9").Size = New Size(40, 40)

        CommanderButtonMap("0").Location = New Point(232, 405)
        CommanderButtonMap("0").Size = New Size(40, 40)
        CommanderButtonMap("Cancel").Location = New Point(284, 405)
        CommanderButtonMap("Cancel").Size = New Size(40, 40)

        Return CommanderButtonMap
    End Function
    ''' <summary>
    ''' Stealth layout: the digit grid matches Commander except for 0, which is wider at 64×44 and
    ''' shifted to x=182. Cancel and Select sit side by side at y=328, 75 px apart, with Up and Down
    ''' 100 px apart at x=395. This is the only layout here that places Select, Up and Down.
    ''' </summary>
    Public Function GetStealthButtonMap() As Dictionary(Of String, LocationAndSize)
        Dim StealthButtonMap As Dictionary(Of String, LocationAndSize) = EmptyButtonGeometryMap()

        StealthButtonMap("Close").Location = New Point(66, 371)
        StealthButtonMap("Open").Location = New Point(66, 293)
        StealthButtonMap("Timers").Location = New Point(298, 170)
        StealthButtonMap("History").Location = New Point(226, 170)
        StealthButtonMap("Install").Location = New Point(155, 170)

        StealthButtonMap("1").Location = New Point(180, 255)
        StealthButtonMap("1").Size = New Size(40, 40)
        StealthButtonMap("2").Location = New Point(232, 255)
        StealthButtonMap("2").Size = New Size(40, 40)
        StealthButtonMap("3").Location = New Point(284, 255)
        StealthButtonMap("3").Size = New Size(40, 40)

        StealthButtonMap("4").Location = New Point(180, 305)
        StealthButtonMap("4").Size = New Size(40, 40)
        StealthButtonMap("5").Location = New Point(232, 305)
        StealthButtonMap("5").Size = New Size(40, 40)
        StealthButtonMap("6").Location = New Point(284, 305)
        StealthButtonMap("6").Size = New Size(40, 40)

        StealthButtonMap("7").Location = New Point(180, 355)
        StealthButtonMap("7").Size = New Size(40, 40)
        StealthButtonMap("8").Location = New Point(232, 355)
        StealthButtonMap("8").Size = New Size(40, 40)
        StealthButtonMap("9").Location = New Point(284, 355)
        StealthButtonMap("9").Size = New Size(40, 40)

        StealthButtonMap("0").Location = New Point(182, 405)
        StealthButtonMap("0").Size = New Size(64, 44)
        StealthButtonMap("Cancel").Location = New Point(354, 328)
        StealthButtonMap("Cancel").Size = New Size(52, 36)
        StealthButtonMap("Select").Location = New Point(429, 328)
        StealthButtonMap("Select").Size = New Size(52, 36)

        StealthButtonMap("Up").Location = New Point(395, 281)
        StealthButtonMap("Down").Location = New Point(395, 381)

        Return StealthButtonMap
    End Function

    ''' <summary>
    ''' Pit Boss layout: the digit columns are 50 px apart (180, 230, 280), and the rows sit at
    ''' y=290, 335, 375 and 420, so row gaps alternate 45 and 40 px. Cancel is at (370,420), level
    ''' with 0 but further right, and keeps a zero size.
    ''' </summary>
    Public Function GetPitBossButtonMap() As Dictionary(Of String, LocationAndSize)
        Dim PitBossButtonMap As Dictionary(Of String, LocationAndSize) = EmptyButtonGeometryMap()
        PitBossButtonMap("Close").Location = New Point(115, 140)
        PitBossButtonMap("Open").Location = New Point(162, 140)
        PitBossButtonMap("Timers").Location = New Point(225, 140)
        PitBossButtonMap("History").Location = New Point(283, 140)
        PitBossButtonMap("Install").Location = New Point(340, 140)

        PitBossButtonMap("Cancel").Location = New Point(370, 420)

        PitBossButtonMap("1").Location = New Point(180, 290)
        PitBossButtonMap("1").Size = New Size(40, 40)
        PitBossButtonMap("2").Location = New Point(230, 290)
        PitBossButtonMap("2").Size = New Size(40, 40)
        PitBossButtonMap("3").Location = New Point(280, 290)
        PitBossButtonMap("3").Size = New Size(40, 40)

        PitBossButtonMap("4").Location = New Point(180, 335)
        PitBossButtonMap("4").Size = New Size(40, 40)
        PitBossButtonMap("5").Location = New Point(230, 335)
        PitBossButtonMap("5").Size = New Size(40, 40)
        PitBossButtonMap("6").Location = New Point(280, 335)
        PitBossButtonMap("6").Size = New Size(40, 40)

        PitBossButtonMap("7").Location = New Point(180, 375)
        PitBossButtonMap("7").Size = New Size(40, 40)
        PitBossButtonMap("8").Location = New Point(230, 375)
        PitBossButtonMap("8").Size = New Size(40, 40)
        PitBossButtonMap("9").Location = New Point(280, 375)
        PitBossButtonMap("9").Size = New Size(40, 40)

        PitBossButtonMap("0").Location = New Point(230, 420)
        PitBossButtonMap("0").Size = New Size(40, 40)

        Return PitBossButtonMap
    End Function

    ''' <summary>
    ''' Each run overwrites the configuration fields with fixed values, so calling it again discards
    ''' changes a caller made. Logo, InstanceText, MenuTextBasic, MenuTextFullyLoaded and
    ''' CostReducedModelSupported are not set here and keep their defaults of Nothing or False.
    ''' </summary>
    Public Sub Load()

        ConfigName = "Alien2"
        Website = "http://www.keypadmaker.example"

        KeypadBackgroundBasic = My.Resources.ET_12000_1005_0002
        KeypadBackgroundFullyLoaded = My.Resources.ET_12000_1005_0003
        Manual = "ALiEn2 Installation and Operations Manual.pdf"
        ModbusManual = "ALiEn2 Modbus Communications User's Guide.pdf"

        QuickInstall = "ALiEn2 Quick Install Guide.pdf"

        ApplicationTitle = "Northwind Controls ALiEn 2 Simulator"
        ProductName = "ALiEn 2 Simulator"
        NoIcon = False

        InstructionLabel = My.Resources.ET_12000_1010_0200

        ' Each call builds a new dictionary, so editing ButtonGeometryMap does not alter layouts
        ' returned later.
        ButtonGeometryMap = GetGhostButtonMap()
        MenuTextCostReduced = "Cost Reduced"
        ' No cost-reduced background is supplied, so readers of KeypadBackgroundCR must handle
        ' Nothing.
        KeypadBackgroundCR = Nothing

    End Sub
End Class
