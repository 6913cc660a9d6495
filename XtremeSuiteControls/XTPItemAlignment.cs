/*
 * Text alignment flags whose values match the Win32 DT_ drawing flags and combine with |; for
 * example, DT_CENTER | DT_VCENTER | DT_SINGLELINE is 1 + 4 + 32 = 37.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("FFE3C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPItemAlignment {
        /// <summary>
        /// DT_TOP and DT_LEFT both equal 0, so ToString on a zero value may return either name.
        /// </summary>
        DT_TOP = 0,
        DT_LEFT = 0,
        DT_CENTER = 1,
        DT_RIGHT = 2,
        DT_VCENTER = 4,
        DT_BOTTOM = 8,
        DT_WORDBREAK = 16,
        DT_SINGLELINE = 32,
        DT_END_ELLIPSIS = 32768
    }
}
