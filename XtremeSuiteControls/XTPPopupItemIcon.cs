/*
 * Popup item icon slots are separate bits, 1, 2 and 4, so OR-ing them gives combined values such
 * as 3 for normal plus selected.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("123FC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPPopupItemIcon {
        xtpPopupItemIconNormal = 1,
        xtpPopupItemIconSelected = 2,
        xtpPopupItemIconPressed = 4
    }
}
