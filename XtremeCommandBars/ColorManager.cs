/*
 * Exposes a COM color-manager object to .NET: the interface can be created with new, and its
 * CoClass is an extern class whose calls the runtime forwards to the COM object by dispatch ID.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace XtremeCommandBars
{
	[ComImport,
	CoClass(typeof(ColorManagerClass)),
	Guid("E232C4DB-8C00-4F05-AF87-9F05BCB55475")]
	public interface ColorManager : IColorManager
	{
	}

	[ComImport,
	Guid("E232C4DB-8C00-4F05-AF87-9F05BCB55475"),
	ClassInterface(ClassInterfaceType.None)]
	public class ColorManagerClass : IColorManager, ColorManager
	{
		/// <summary>
		/// Color is marked as an OLE_COLOR value and passed as an unsigned 32-bit number.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(1)]
		public virtual extern void SetColor(XTPColorManagerColor Index, [ComAliasName("stdole.OLE_COLOR")] uint Color);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(2)]
		public virtual extern XTPCurrentSystemTheme GetCurrentSystemTheme();
	}
}
