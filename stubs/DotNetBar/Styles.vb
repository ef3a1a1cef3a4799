' Stand-in for the DotNetBar control library: its enumerations and the plain settings objects
' (background, border, button and calendar styles) that the designer files only set.
Namespace DevComponents.DotNetBar
    Public Enum eStyle
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2007VistaGlass
        Office2010Silver
        Office2010Blue
        Office2010Black
        Windows7Blue
        VisualStudio2010Blue
        Office2013
        VisualStudio2012Light
        VisualStudio2012Dark
        OfficeMobile2014
        Office2016
        Metro
    End Enum
    Public Enum eBorderType : None : SingleLine : End Enum
    Public Enum eButtonColor : [Default] : Flat : OrangeWithBackground : End Enum
    Public Enum eButtonDisplayPosition : Right : Left : End Enum
    Public Enum eButtonStyle : [Default] : ImageAndText : End Enum
    Public Enum eCheckBoxStyle : CheckBox : RadioButton : End Enum
    Public Enum eColorSchemePart : None : BarBackground : BarBackground2 : BarDockedBorder : PanelBackground : PanelBackground2 : PanelBorder : PanelText : End Enum
    Public Enum eCornerType : [Default] : Square : Rounded : End Enum
    Public Enum eDotNetBarStyle : StyleManagerControlled : Office2007 : Metro : End Enum
    Public Enum eItemAlignment : Near : Far : End Enum
    ''' <summary>
    ''' Only three shortcut values are declared here, while the library's eShortcut names many more
    ''' keys, so code that needs any other shortcut will not compile against this stub.
    ''' </summary>
    Public Enum eShortcut : None : F2 : AltDown : End Enum
    Public Enum eStyleBorderType : None : Solid : End Enum
    Public Enum eStyleTextAlignment : Near : Center : Far : End Enum
    Public Enum eToastGlowColor : Blue : Green : Red : End Enum
    Public Enum eToastPosition : BottomCenter : End Enum
    Public Enum eTooltipColor : Gray : Office2 : Yellow : End Enum

    ''' <summary>A colour taken from the colour scheme.</summary>
    Public Class StyleColor
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    ''' <summary>Background, border and text settings of an element; the stand-in keeps them only.</summary>
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property BackColor As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderTopWidth As Integer
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextLineAlignment As eStyleTextAlignment
        Public Property TextColorSchemePart As eColorSchemePart
        ' The panel style's members.
        Public Property Alignment As StringAlignment
        Public Property BackColor1 As New StyleColor
        Public Property BorderColor As New StyleColor
        Public Property ForeColor As New StyleColor
        Public Property Border As eBorderType
        Public Property GradientAngle As Integer
    End Class

    ''' <summary>A button of an input control (clear, custom, drop-down, free text).</summary>
    Public Class InputButtonSettings
        Public Property Visible As Boolean
        Public Property DisplayPosition As eButtonDisplayPosition
        Public Property Image As Image
        Public Property Shortcut As eShortcut
    End Class

    ''' <summary>The drop-down calendar's settings of a date and time input.</summary>
    Public Class MonthCalendarSettings
        Public Property BackgroundStyle As New ElementStyle
        Public Property CommandsBackgroundStyle As New ElementStyle
        Public Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
        Public Property FirstDayOfWeek As DayOfWeek
        Public Property Visible As Boolean
    End Class
End Namespace

Namespace DevComponents.DotNetBar.Controls
    Public Enum eAlertPosition : TopLeft : TopRight : End Enum
    Public Enum eBrushTypes : Solid : Linear : End Enum
    Public Enum eClockStyles : Style1 : Style2 : Custom : End Enum
    Public Enum eDesktopAlertColor : Blue : LightOrange : End Enum
    Public Enum eHandStyles : Stick : Tapered : End Enum
End Namespace

Namespace DevComponents.DotNetBar.Validator
    Public Enum eHighlightColor : Yellow : End Enum
End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    Public Class MetroColorGeneratorParameters
        Public Sub New(canvasColor As Color, baseColor As Color)
            Me.CanvasColor = canvasColor
            Me.BaseColor = baseColor
        End Sub
        Public Property CanvasColor As Color
        Public Property BaseColor As Color
    End Class
End Namespace

Namespace DevComponents.Editors
    Public Enum eDateTimePickerFormat : [Long] : Time : End Enum
    Public Enum eHorizontalAlignment : Left : Center : Right : End Enum
End Namespace
