/*
 * Tab appearance styles are numbered by position from 0 (xtpTabAppearancePropertyPage) to 9 for
 * the last member. Because none sets its value, inserting a member shifts every later number the
 * native control receives.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.InteropServices;
    
    [Guid("DEF6C7D4-A6AC-46F6-A791-69522EC9F482")]
    public enum XTPTabAppearanceStyle {
        xtpTabAppearancePropertyPage,
        xtpTabAppearancePropertyPageSelected,
        xtpTabAppearancePropertyPageFlat,
        xtpTabAppearancePropertyPage2003,
        xtpTabAppearanceStateButtons,
        xtpTabAppearanceVisualStudio,
        xtpTabAppearanceFlat,
        xtpTabAppearanceExcel,
        xtpTabAppearanceVisio,
        xtpTabAppearanceVisualStudio2005
    }
}
