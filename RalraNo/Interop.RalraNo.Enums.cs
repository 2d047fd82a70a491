/*
 * Enumerations that give the spreadsheet and preview interfaces typed names for their integer
 * settings, so properties such as Action, CellType or ScrollBars are read and written as these
 * types instead of bare ints. A value coming from the control is kept as its underlying int even
 * when it matches no named member.
 */
namespace RalraNo
{
    public enum ActionConstants
    {
        /// <summary>
        /// The number is passed unchanged through the Action property (DispId 1), so it has to stay
        /// 5 to match the value the control receives.
        /// </summary>
        ActionDeleteRow = 5,
    }

    public enum AppearanceConstants
    {
    }

    public enum BackColorStyleConstants
    {
    }

    public enum BorderStyleConstants
    {
    }

    public enum CellTypeConstants
    {
    }

    public enum DAutoSizeColsConstants
    {
    }

    public enum EditEnterActionConstants
    {
    }

    public enum HeaderDisplayConstants
    {
    }

    public enum MousePointerConstants
    {
    }

    public enum OLEDropModeConstants
    {
    }

    public enum OperationModeConstants
    {
    }

    public enum PVGrayAreaMarginTypeConstants
    {
    }

    public enum PVPageViewTypeConstants
    {
    }

    public enum PVScrollBarConstants
    {
    }

    public enum PVZoomStateConstants
    {
    }

    public enum PositionConstants
    {
    }

    public enum PrintOrientationConstants
    {
    }

    public enum PrintPageOrderConstants
    {
    }

    public enum PrintTypeConstants
    {
    }

    public enum ScrollBarTrackConstants
    {
    }

    public enum ScrollBarsConstants
    {
    }

    public enum SortKeyOrderConstants
    {
    }

    public enum TextTipConstants
    {
    }

    public enum TypeButtonTypeConstants
    {
    }

    public enum TypeCheckTypeConstants
    {
    }

    public enum TypeEditCharCaseConstants
    {
    }

    public enum TypeEditCharSetConstants
    {
    }

    public enum TypeHAlignConstants
    {
    }

    public enum TypeTextAlignVertConstants
    {
    }

    public enum TypeTime24HourConstants
    {
    }

    public enum TypeVAlignConstants
    {
    }

    public enum UnitTypeConstants
    {
    }

    public enum UserResizeConstants
    {
    }

    /// <summary>
    /// Used by both UserResizeCol and UserResizeRow, while the UserResize property takes
    /// UserResizeConstants instead.
    /// </summary>
    public enum UserResizeConstants2
    {
    }
}
