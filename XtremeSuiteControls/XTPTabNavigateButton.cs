/*
 * Selects the button for ShowNavigateButton: 0 left, 1 right, 2 close.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("456DAA2F-4700-44D7-844A-8E77479A1EE0")]
    public enum XTPTabNavigateButton {
        xtpTabNavigateButtonLeft,
        xtpTabNavigateButtonRight,
        xtpTabNavigateButtonClose
    }
}
