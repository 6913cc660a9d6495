/*
 * Theme values run from 0 (Unknown) to 4 (Auto); COM receives only the number, so the order must
 * stay as it is.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("12375D54-0E11-4AE3-AD8D-AD6D22403E31")]
    public enum XTPCurrentSystemTheme {
        xtpSystemThemeUnknown,
        xtpSystemThemeBlue,
        xtpSystemThemeOlive,
        xtpSystemThemeSilver,
        xtpSystemThemeAuto
    }
}
