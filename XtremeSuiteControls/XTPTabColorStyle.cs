/*
 * Colour styles are single bits: xtpTabColorVisualStudio implicitly takes 1 + 1 = 2, and the rest
 * are 4, 8 and 16.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("FFF1C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabColorStyle {
        xtpTabColorDefault = 1,
        xtpTabColorVisualStudio,
        xtpTabColorOffice2003 = 4,
        xtpTabColorWinXP = 8,
        xtpTabColorWhidbey = 16
    }
}
