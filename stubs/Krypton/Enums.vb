' Stand-in for the Krypton Toolkit: the enumerations the program's forms use.

''' <summary>The colour themes a KryptonManager can apply.</summary>
Public Enum PaletteModeManager
    Office2007Blue
    Office2007Silver
    Office2007Black
    Office2010Blue
    Office2010Silver
    Office2010Black
    SparkleBlue
    SparkleOrange
    SparklePurple
    ProfessionalOffice2003
    ProfessionalSystem
End Enum

''' <summary>Which palette colour a panel fills its background with. The designer stores the
''' numbers 7, 28 and 41, so those values must stay as they are.</summary>
Public Enum PaletteBackStyle
    PanelClient = 0
    PanelBand = 7
    GroupInner = 28
    FormClient = 41
End Enum

''' <summary>Primary is a tall bold header; Secondary a shorter one in the regular font.</summary>
Public Enum HeaderStyle
    Primary
    Secondary
End Enum

''' <summary>NormalControl is the plain font; the Bold styles draw the caption in bold, and
''' BoldPanel also a size larger.</summary>
Public Enum LabelStyle
    NormalControl
    BoldControl
    BoldPanel
End Enum

''' <summary>Colour sets offered by a colour button (kept for the designer's assignments).</summary>
Public Enum ColorScheme
    None
    OfficeStandard
End Enum
