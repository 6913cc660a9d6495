/*
 * Popup drawing themes run from 0 to 4 by position, ending with xtpPopupThemeCustom, and the
 * native side sees only the number.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("1DBFC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPPopupPaintTheme {
        xtpPopupThemeOffice2000,
        xtpPopupThemeOfficeXP,
        xtpPopupThemeOffice2003,
        xtpPopupThemeMSN,
        xtpPopupThemeCustom
    }
}
