// Stand-in for the DotNetBar enumerations (DevComponents.DotNetBar.e*) that the program's Designer
// code sets. Only the values the code names, plus the default each property starts from.
using System;
using System.Windows.Forms;

namespace DevComponents.DotNetBar
{
    [Flags]
    public enum eBorderSide { None = 0, Left = 1, Right = 2, Top = 4, Bottom = 8, All = 15 }

    public enum eBorderType { None, SingleLine, Etched, RaisedInner, RoundedWithBottomLine }

    // The Designer code also casts 3 to this type: it is the orange colour table.
    public enum eButtonColor { Flat = 0, Blue = 1, BlueWithBackground = 2, OrangeWithBackground = 3, Magenta = 4, MagentaWithBackground = 5, BlueOrb = 6 }

    public enum eButtonStyle { Default, ImageAndText }

    public enum eCollapseDirection { BottomToTop, TopToBottom }

    // The Designer code also casts 0, 1, 8 and 40 to this type (a background, second background,
    // border and text part), so those values are fixed.
    public enum eColorSchemePart
    {
        None = -1, BarBackground = 0, BarBackground2 = 1, BarDockedBorder = 8,
        ItemBackground2 = 20, ItemBorder = 24, ItemSeparator = 26, ItemText = 40,
        PanelBackground = 50, PanelBackground2 = 51, PanelBorder = 52, PanelText = 53
    }

    public enum eCornerType { Square, Rounded }

    public enum eDotNetBarStyle { Office2003, Office2007, StyleManagerControlled, Windows7 }

    public enum eHotTrackingStyle { Default, Image }

    public enum eImagePosition { Left, Top }

    public enum eMenuVisibility { VisibleAlways }

    public enum eOrientation { Horizontal, Vertical }

    public enum ePersonalizedMenus { Disabled, Both }

    public enum ePopupSide { Default, Left, Right, Top }

    public enum ePopupType { Menu, ToolBar }

    // Each value is the key combination it stands for.
    public enum eShortcut
    {
        None = 0,
        CtrlShiftS = Keys.Control | Keys.Shift | Keys.S,
        CtrlShift3 = Keys.Control | Keys.Shift | Keys.D3
    }

    public enum eStyleBorderType { None, Solid }

    public enum eStyleTextAlignment { Near, Center }

    public enum eStyleTextTrimming { None, EllipsisCharacter }

    public enum eTooltipColor { System, Gray, Lime }
}
