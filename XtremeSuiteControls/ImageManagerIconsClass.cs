/*
 * Lets managed code drive a COM image collection. Every method is extern with no managed body, so
 * the runtime passes each call to the native object behind the interfaces the class lists. AddIcon
 * and AddBitmap add images from an existing handle, and LoadIcon and LoadBitmap add them from a
 * file path. Each of these takes an integer command id and an XTPImageState, and GetImage reads an
 * image back by command id and width. No state is kept on the managed side.
 */
namespace XtremeSuiteControls {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// ComImport means constructing this class asks COM for the class registered under the Guid
    /// below. ClassInterfaceType.None means no class interface is generated, so callers reach the
    /// members only through IImageManagerIcons and ImageManagerIcons.
    /// </summary>
    [ComImport()]
    [Guid("1232C4DB-8C00-4F05-AF87-9F05BCB55475")]
    [ClassInterface(ClassInterfaceType.None)]
    public class ImageManagerIconsClass : IImageManagerIcons, ImageManagerIcons {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern void AddIcon(
                        int Handle, 
                        int Command, 
                        XTPImageState imageState);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern void LoadIcon(
                        [MarshalAs(UnmanagedType.BStr)] string Path, 
                        int Command, 
                        XTPImageState imageState);
        
        /// <summary>
        /// Commands is marshalled as a VARIANT (UnmanagedType.Struct), so the managed signature
        /// accepts any object and checks nothing before the call. Alpha is the one flag that
        /// LoadBitmap lacks.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern void AddBitmap(
                        int Handle, 
                        [MarshalAs(UnmanagedType.Struct), In()] object Commands, 
                        XTPImageState imageState, 
                        bool Alpha);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern void LoadBitmap(
                        [MarshalAs(UnmanagedType.BStr)] string Path, 
                        [MarshalAs(UnmanagedType.Struct), In()] object Commands, 
                        XTPImageState imageState);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern void RemoveAll();
        
        /// <summary>
        /// The source collection is passed as a COM interface pointer rather than copied on the
        /// managed side.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern void AddIcons(
                        [MarshalAs(UnmanagedType.Interface)] ImageManagerIcons Icons);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern void RemoveIcon(
                        int Command);
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern void RefreshAll();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(13)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ImageManagerIcon GetImage(
                        int Command, 
                        int Width);
    }
}
