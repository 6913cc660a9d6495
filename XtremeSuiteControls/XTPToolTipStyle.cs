/*
 * Tooltip drawing styles are numbered 0 (standard) through 5 by position, since no member sets its
 * own value.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("1238923A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPToolTipStyle {
        xtpToolTipStandard,
        xtpToolTipBalloon,
        xtpToolTipOffice,
        xtpToolTipRTF,
        xtpToolTipLuna,
        xtpToolTipOffice2007
    }
}
