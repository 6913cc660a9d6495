/*
 * Wraps a COM combo box on a command bar, adding item-list calls to the control members it shares
 * with the button and control wrappers. new CommandBarComboBox() creates CommandBarComboBoxClass
 * through CoClass, and each extern method forwards to the COM object by its DispId. RemoveItem and
 * the ItemData accessors take an int index, and FindItem returns an int.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Security;

namespace XtremeCommandBars
{
	[ComImport,
	CoClass(typeof(CommandBarComboBoxClass)),
	Guid("DACCCE94-B90A-44F8-86C2-B28D4540ABFA")]
	public interface CommandBarComboBox : ICommandBarComboBox
	{
	}

	[ComImport,
	Guid("DACCCE94-B90A-44F8-86C2-B28D4540ABFA"),
	ClassInterface(ClassInterfaceType.None)]
	public class CommandBarComboBoxClass : ICommandBarComboBox, CommandBarComboBox
	{
		/// <summary>
		/// Delete through Reset carry the same DispIds as in CommandBarControlClass.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		public virtual extern void Delete();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(20)]
		[return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CommandBarControl Copy([MarshalAs(UnmanagedType.Interface)] CommandBar Bar, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Before);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(21)]
		public virtual extern void SetFocus();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(22)]
		public virtual extern void Execute();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(25)]
		public virtual extern void GetRect(out int Left, out int Top, out int Right, out int Bottom);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(27)]
		public virtual extern void Reset();

		/// <summary>
		/// Index is optional and marshaled as a VARIANT, so callers may pass only the text.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(51)]
		public virtual extern void AddItem([In, MarshalAs(UnmanagedType.BStr)] string Text, [In, Optional, MarshalAs(UnmanagedType.Struct)] object Index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(56)]
		public virtual extern void Clear();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(58)]
		public virtual extern void RemoveItem(int nIndex);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(61)]
		public virtual extern int FindItem([MarshalAs(UnmanagedType.BStr)] string Text);

		/// <summary>
		/// get_ItemData and set_ItemData share DispId 62, making them the read and write halves of
		/// one indexed property; p1 is the value written for Index.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(62)]
		public virtual extern int get_ItemData(int Index);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(62)]
		public virtual extern void set_ItemData(int Index, int p1);
	}
}
