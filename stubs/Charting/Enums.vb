' Stand-in for the chart control of System.Windows.Forms.DataVisualization, written because
' Mono's version of that assembly is unfinished (adding chart areas or series throws).
' Only the enum values the program uses are here, with the numbers the framework gives them,
' because the program stores some of them (gradient style, palette) as plain integers.

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Line = 3
        Spline = 4
    End Enum

    Public Enum ChartDashStyle
        NotSet = 0
        Dash = 1
        Solid = 5
    End Enum

    Public Enum Docking
        Top = 0
        Right = 1
        Bottom = 2
        Left = 3
    End Enum

    Public Enum AxisType
        Primary = 0
        Secondary = 1
    End Enum

    Public Enum AxisEnabled
        Auto = 0
        [True] = 1
        [False] = 2
    End Enum

    ''' <summary>Held only; backgrounds are drawn in their plain colour.</summary>
    Public Enum GradientStyle
        None = 0
        LeftRight = 1
        TopBottom = 2
        Center = 3
        DiagonalLeft = 4
        DiagonalRight = 5
        HorizontalCenter = 6
        VerticalCenter = 7
    End Enum

    ''' <summary>Held only; the program picks these by number (1..12), so all names are kept.</summary>
    Public Enum ChartColorPalette
        None = 0
        Bright = 1
        Grayscale = 2
        Excel = 3
        Light = 4
        Pastel = 5
        EarthTones = 6
        SemiTransparent = 7
        Berry = 8
        Chocolate = 9
        Fire = 10
        SeaGreen = 11
        BrightPastel = 12
    End Enum

    ''' <summary>Held only; 3D is not drawn.</summary>
    Public Enum LightStyle
        None = 0
        Simplistic = 1
        Realistic = 2
    End Enum

    Public Enum ChartImageFormat
        Jpeg = 0
        Png = 1
        Bmp = 2
        Tiff = 3
        Gif = 4
    End Enum

End Namespace
