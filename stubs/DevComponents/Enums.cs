// Small stand-in for DevComponents DotNetBar, written for this project: the enums the project's
// forms use. Only the names matter to the callers; the numeric values are this stand-in's own.
using System;

namespace DevComponents.DotNetBar
{
    public enum eButtonColor { Default, Blue, BlueWithBackground, Magenta, Flat, OrangeWithBackground, Orange, MagentaWithBackground }

    public enum eDotNetBarStyle { OfficeXP, Office2003, VS2005, Office2007, Office2010, Windows7, VisualStudio2010, StyleManagerControlled, Metro }

    public enum eButtonTextAlignment { Center, Left, Right }

    public enum eButtonStyle { Default, TextOnlyAlways, ImageAndText }

    public enum eHotTrackingStyle { Default, None, Standard, Color, Image }

    public enum ePopupSide { Default, Left, Right, Top, Bottom }

    public enum eOrientation { Horizontal, Vertical }

    public enum eCornerType { Inherit, Square, Rounded, Diagonal }

    public enum eBorderType { None, SingleLine, RaisedInner, Etched, Double }

    [Flags]
    public enum eBorderSide { None = 0, Left = 1, Right = 2, Top = 4, Bottom = 8, All = 15 }

    public enum eColorSchemePart
    {
        None, PanelBackground, PanelBackground2, PanelBorder, PanelText, ItemText, BarDockedBorder
    }

    public enum eCollapseDirection { LeftToRight, RightToLeft, TopToBottom, BottomToTop }

    public enum eSuperTabStyle { Office2007, Office2010BackstageBlue, WinMediaPlayer12, VisualStudio2008Dock }

    public enum eTabStripAlignment { Top, Bottom, Left, Right }

    public enum eItemAlignment { Near, Center, Far }

    public enum ImageAlignment { NotSet, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight }

    public enum eTabStripStyle { Flat, Office2003, Office2007Document, Office2007Dock, VS2005, SimulatedTheme }

    public enum eTabLayoutType { FitContainer, FixedWithNavigationBox, MultilineWithNavigationBox, MultilineNoNavigationBox }

    /// <summary>Colour schemes offered to the user (the project lists every name in a combo box).</summary>
    public enum eStyle
    {
        Office2007Blue, Office2007Silver, Office2007Black, Office2007VistaGlass,
        Office2010Silver, Office2010Blue, Office2010Black, Windows7Blue, VisualStudio2010Blue, Metro
    }
}

namespace DevComponents.DotNetBar.Rendering
{
    /// <summary>Placeholder so that <c>Imports DevComponents.DotNetBar.Rendering</c> names an existing namespace.</summary>
    public static class RenderingInfo
    {
        public const string Description = "Rendering is not performed by this stand-in.";
    }
}
