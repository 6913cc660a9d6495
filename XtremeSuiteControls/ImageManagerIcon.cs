/*
 * Declares the dispatch interface for a single image held by the image manager, the type returned
 * by IImageManagerIcons.GetImage. Its read-only properties report the command ID, size, the
 * scaling and alpha flags and a native handle. Its two methods either draw the image into a device
 * context or produce a picture object for a given image state.
 */
#pragma warning disable 1591

namespace XtremeSuiteControls
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security;
    using stdole;

    /// <summary>
    ///   Interface ImageManagerIcon.
    /// </summary>
    [Guid("1CDB9842-AE6D-46A8-BC77-CEE7D5CE9ED7")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    public interface ImageManagerIcon
    {

        /// <summary>
        /// Every property has only a getter, so managed code can read these values but never assign
        /// them through this interface; each getter carries the same DispId as its property.
        /// </summary>
        [DispId(1)]
        Int32 Id
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(1)]
            get;
        }

        [DispId(2)]
        Int32 Width
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(2)]
            get;
        }

        [DispId(3)]
        Int32 Height
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(3)]
            get;
        }

        [DispId(4)]
        bool Scaled
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(4)]
            get;
        }

        [DispId(5)]
        bool Alpha
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(5)]
            get;
        }

        /// <summary>
        /// Handle is an OLE_HANDLE returned as a 32-bit integer.
        /// </summary>
        [DispId(6)]
        [ComAliasName("stdole.OLE_HANDLE")]
        Int32 Handle
        {
            [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
            [DispId(6)]
            [return: ComAliasName("stdole.OLE_HANDLE")]
            get;
        }

        /// <summary>
        /// hDC is a device-context handle, x, y, cx and cy give the target position and size, and
        /// state selects the image state to draw.
        /// </summary>
        [DispId(7)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Draw([ComAliasName("stdole.OLE_HANDLE")] Int32 hDC, Int32 x, Int32 y, Int32 cx, Int32 cy, XTPImageState state);

        [DispId(8)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object CreatePicture(XTPImageState state);
    }
}

#pragma warning restore 1591
