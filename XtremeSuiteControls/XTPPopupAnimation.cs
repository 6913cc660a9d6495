/*
 * Popup animation choices run from 0 (none) to 3 (unfold); only the number reaches the native
 * control.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("456FC7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPPopupAnimation {
        xtpPopupAnimationNone,
        xtpPopupAnimationFade,
        xtpPopupAnimationSlide,
        xtpPopupAnimationUnfold
    }
}
