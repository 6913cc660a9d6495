/*
 * Declares COM-imported interfaces that C# code can create with new. The CoClass attribute makes
 * new PopupControlItem() build a PopupControlItemClass object and return this interface, and the
 * same holds for each pair here. None of them adds members to the interface it extends. Each Guid
 * must match the ID that the COM side uses, or casts and QueryInterface calls on these types fail.
 */
namespace XtremeSuiteControls {
    using System.Runtime.InteropServices;
    
    // The coclass interfaces: each is its default interface, created as its Class.
    
    [ComImport()]
    [Guid("569C30D0-E2D7-4AE7-ACCF-EC2209058C15")]
    [CoClass(typeof(PopupControlItemClass))]
    public interface PopupControlItem : IPopupControlItem {
    }
    
    [ComImport()]
    [Guid("CCC528A8-9479-48D5-A14D-077A9FD5D276")]
    [CoClass(typeof(TabControlItemClass))]
    public interface TabControlItem : ITabControlItem {
    }
    
    [ComImport()]
    [Guid("1935891D-B4E9-45C7-AAF6-EF340E785590")]
    [CoClass(typeof(TabManagerMarginClass))]
    public interface TabManagerMargin : ITabManagerMargin {
    }
    
    [ComImport()]
    [Guid("0EC716DE-9CE6-4D40-B6C5-3B9425FBB55A")]
    [CoClass(typeof(TabPaintManagerClass))]
    public interface TabPaintManager : ITabPaintManager {
    }
    
    [ComImport()]
    [Guid("ABBB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
    [CoClass(typeof(ToolTipContextClass))]
    public interface ToolTipContext : IToolTipContext {
    }
    
    /// <summary>
    /// The Icons property of _DTabControl is typed as this interface.
    /// </summary>
    [ComImport()]
    [Guid("DCDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
    [CoClass(typeof(ImageManagerIconsClass))]
    public interface ImageManagerIcons : IImageManagerIcons {
    }
    
    [ComImport()]
    [Guid("63C40CBE-DE43-4B56-BCEB-E14B825CF245")]
    [CoClass(typeof(ColorManagerClass))]
    public interface ColorManager : IColorManager {
    }
}
