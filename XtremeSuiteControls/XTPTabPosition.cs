/*
 * Tab strip sides: 0 top, 1 left, 2 bottom, 3 right.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("ABCDC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabPosition {
        xtpTabPositionTop,
        xtpTabPositionLeft,
        xtpTabPositionBottom,
        xtpTabPositionRight
    }
}
