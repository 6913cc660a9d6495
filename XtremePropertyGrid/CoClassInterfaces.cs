/*
 * Each interface here stands for one COM class, named through CoClass, so C# code can write new
 * PropertyGrid() and get back a PropertyGridClass object typed as the interface. None of them adds
 * a member. Each one inherits the dispatch interface it stands for, so calls go straight to the
 * COM object. PropertyGrid also inherits the managed event interface, so handlers can be attached
 * to a variable of that type without casting to the class.
 */
using System.Runtime.InteropServices;

namespace XtremePropertyGrid
{
	// The coclass interfaces: each is its default interface, created as its Class.
	[ComImport]
	[Guid("FBA49F02-30A2-44EC-80AB-2ED11DD3D998")]
	[CoClass(typeof(PropertyGridItemClass))]
	public interface PropertyGridItem : IPropertyGridItem
	{
	}
	[ComImport]
	[Guid("123D39EA-6750-4257-A80A-A33F44022395")]
	[CoClass(typeof(PropertyGridItemBoolClass))]
	public interface PropertyGridItemBool : IPropertyGridItemBool
	{
	}
	[ComImport]
	[Guid("1BA49F02-30A2-44EC-80AB-2ED11DD3D998")]
	[CoClass(typeof(PropertyGridItemConstraintsClass))]
	public interface PropertyGridItemConstraints : IPropertyGridItemConstraints
	{
	}
	[ComImport]
	[Guid("04DD39EA-6750-4257-A80A-A33F44022395")]
	[CoClass(typeof(PropertyGridItemDateClass))]
	public interface PropertyGridItemDate : IPropertyGridItemDate
	{
	}
	[ComImport]
	[Guid("C4DD39EA-6750-4257-A80A-A33F44022395")]
	[CoClass(typeof(PropertyGridItemDoubleClass))]
	public interface PropertyGridItemDouble : IPropertyGridItemDouble
	{
	}
	[ComImport]
	[Guid("C0F773A5-62A8-4D96-B165-EE284F8AB188")]
	[CoClass(typeof(PropertyGridItemFontClass))]
	public interface PropertyGridItemFont : IPropertyGridItemFont
	{
	}
	/// <summary>
	/// Carries the same GUID as IPropertyGridItemPicture, so a cast to either type asks the object
	/// for one and the same interface. The same pairing holds for PropertyGridItems and
	/// PropertyGridVerbs.
	/// </summary>
	[ComImport]
	[Guid("123773A5-62A8-4D96-B165-EE284F8AB188")]
	[CoClass(typeof(PropertyGridItemPictureClass))]
	public interface PropertyGridItemPicture : IPropertyGridItemPicture
	{
	}
	[ComImport]
	[Guid("ABA49F02-30A2-44EC-80AB-2ED11DD3D998")]
	[CoClass(typeof(PropertyGridItemsClass))]
	public interface PropertyGridItems : IPropertyGridItems
	{
	}
	[ComImport]
	[Guid("13349F02-30A2-44EC-80AB-2ED11DD3D998")]
	[CoClass(typeof(PropertyGridVerbsClass))]
	public interface PropertyGridVerbs : IPropertyGridVerbs
	{
	}
	[ComImport]
	[Guid("DCDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
	[CoClass(typeof(ImageManagerIconsClass))]
	public interface ImageManagerIcons : IImageManagerIcons
	{
	}
	[ComImport]
	[Guid("FAE19CEB-F160-4F93-8988-2566B29C7D4F")]
	[CoClass(typeof(PropertyGridClass))]
	public interface PropertyGrid : _DPropertyGrid, _DPropertyGridEvents_Event
	{
	}
	// A verb of the grid's verb bar, as VerbClick hands it to its handlers.
	[ComImport]
	[Guid("4C1E2B7A-8D3F-4A56-9E21-7B0C5D9F3A18")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface PropertyGridVerb
	{
	}
	// What BeginUpdate returns and EndUpdate takes back.
	[ComImport]
	[Guid("9A3D5F12-6B7C-4E08-A1D4-3C2E8F6B0D97")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface PropertyGridUpdateContext
	{
	}
	/// <summary>
	/// ComVisible(false) keeps this event shape out of what COM sees. PropertyGrid inherits it and
	/// PropertyGridClass implements it. The twelve events there must keep these names and delegate
	/// types, or the class no longer satisfies the interface.
	/// </summary>
	[ComVisible(false)]
	public interface _DPropertyGridEvents_Event
	{
		event _DPropertyGridEvents_PropertySortChangedEventHandler PropertySortChanged;
		event _DPropertyGridEvents_SelectionChangedEventHandler SelectionChanged;
		event _DPropertyGridEvents_ValueChangedEventHandler ValueChanged;
		event _DPropertyGridEvents_InplaceButtonDownEventHandler InplaceButtonDown;
		event _DPropertyGridEvents_DblClickEventHandler DblClick;
		event _DPropertyGridEvents_RClickEventHandler RClick;
		event _DPropertyGridEvents_VerbClickEventHandler VerbClick;
		event _DPropertyGridEvents_KeyUpEventHandler KeyUp;
		event _DPropertyGridEvents_KeyDownEventHandler KeyDown;
		event _DPropertyGridEvents_CancelEditEventHandler CancelEdit;
		event _DPropertyGridEvents_RequestEditEventHandler RequestEdit;
		event _DPropertyGridEvents_AfterEditEventHandler AfterEdit;
	}
}
