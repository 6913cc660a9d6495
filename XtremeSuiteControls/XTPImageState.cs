/*
 * Image states for ImageManagerIcons run from 0 (normal) to 4 (pressed); reordering them changes
 * what the native code receives.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("1333223A-5DA5-48E6-AA90-433DF9926E69")]
    public enum XTPImageState {
        xtpImageNormal,
        xtpImageDisabled,
        xtpImageHot,
        xtpImageChecked,
        xtpImagePressed
    }
}
