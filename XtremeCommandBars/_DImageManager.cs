/*
 * Dispatch-only COM interface with an icon collection property, a boolean capability query and an
 * about box. Calls are late-bound through IDispatch by DispId, so each number must match the one
 * the server expects.
 */
namespace XtremeCommandBars
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FHidden), Guid("1B4C4444-7540-4926-8D3D-82A953AE7B7B"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DImageManager
    {
        [DispId(1)]
        ImageManagerIcons Icons { [return: MarshalAs(UnmanagedType.Interface)] get; [param: MarshalAs(UnmanagedType.Interface)] set; }
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        bool IsAlphaIconsSupported();
        /// <summary>
        /// DispId -552 is the standard DISPID_ABOUTBOX used by ActiveX controls.
        /// </summary>
        [DispId(-552), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void AboutBox();
    }
}
