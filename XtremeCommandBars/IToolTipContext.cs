/*
 * Dispatch interface for tooltip settings. It takes a flag plus an XTPToolTipIcon for title and
 * description, answers a bool query on balloon style, and sets four margins given in left, top,
 * right, bottom order.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace XtremeCommandBars
{
	[ComImport]
	[Guid("ABBB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface IToolTipContext
	{
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void ShowTitleAndDescription(bool ShowTitleAndDescription, XTPToolTipIcon IconTitle);
		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool IsBalloonStyleSupported();
		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void SetMargin(int Left, int Top, int Right, int Bottom);
	}
}
