#pragma warning disable CS1591

namespace FenroLin
{
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute((short)32)]
    [global::System.Runtime.InteropServices.GuidAttribute("3625B3BF-1C3D-11D3-B419-D18342690B96")]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("FenroLin.__ButtnBar\0\0")]
    [global::System.Reflection.DefaultMemberAttribute("Tabs")]
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    public partial class ButtnBarClass : FenroLin._ButtnBar, FenroLin.ButtnBar, FenroLin.__ButtnBar_Event
    {
        /// <summary>
        /// TypeLibFunc flag 64 is TypeLibFuncFlags.FHidden, so type-library browsers hide this
        /// member, along with the other three Private members below. The returned collection comes
        /// back as a COM interface pointer wrapped in a runtime callable wrapper, so its lifetime
        /// follows that wrapper's reference count.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809398)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute((short)64)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::FenroLin.ItemCollection PrivateCollectionGetItems([global::System.Runtime.InteropServices.InAttribute()] short iTab);
        
        /// <summary>
        /// Takes two short indices, so callers holding int values must check that they fit in
        /// -32768..32767 before casting. An unchecked cast of 40000 would wrap to -25536.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809399)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute((short)64)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern global::FenroLin.ItemObject PrivateCollectionGetItem([global::System.Runtime.InteropServices.InAttribute()] short iTab, [global::System.Runtime.InteropServices.InAttribute()] short iItem);
        
        /// <summary>
        /// Returns an int count even though the tab index that goes in is a short.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809400)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute((short)64)]
        public virtual extern int PrivateCollectionGetItemCount([global::System.Runtime.InteropServices.InAttribute()] short iTab);
        
        /// <summary>
        /// Takes no arguments and returns a short, unlike the int from the count method above.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809401)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute((short)64)]
        public virtual extern short PrivateCollectionGetItemTotal();
        
        /// <summary>
        /// SpecialName and the let_ prefix mark a COM property-put accessor exposed as a plain
        /// method. The StdFont is passed as an interface pointer rather than copied into managed
        /// memory.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027118)]
        public virtual extern void let_Font([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::stdole.StdFont p0);
        
        /// <summary>
        /// The same property-put pattern as let_Font, with a StdPicture marshaled as an interface.
        /// The three let_ picture setters below follow the same pattern, each under its own
        /// dispatch ID.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027115)]
        public virtual extern void let_ItemMouseIcon([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::stdole.StdPicture p0);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027095)]
        public virtual extern void let_TabMouseIcon([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::stdole.StdPicture p0);
        
        /// <summary>
        /// The dispatch ID is the only thing that routes this setter to a different native property
        /// than let_CurrentItemSmallPicture. Swapping the two IDs would silently set the wrong
        /// property.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027078)]
        public virtual extern void let_CurrentItemPicture([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::stdole.StdPicture p0);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.CompilerServices.SpecialNameAttribute()]
        [global::System.Runtime.InteropServices.DispIdAttribute(1745027077)]
        public virtual extern void let_CurrentItemSmallPicture([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.Interface)] global::stdole.StdPicture p0);
        
        /// <summary>
        /// Has no return value, so it reports no status through its signature.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809404)]
        public virtual extern void OLEDrag([global::System.Runtime.InteropServices.InAttribute()] short iTab, [global::System.Runtime.InteropServices.InAttribute()] short iItem);
        
        /// <summary>
        /// Uses a negative, standard dispatch ID rather than one from the 1610809xxx range used by
        /// the other methods. The runtime dispatches it like any other member.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// Marked hidden like the Private members. The BSTR result is converted to a managed string
        /// and the native buffer is released by the marshaler.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809405)]
        [global::System.Runtime.InteropServices.TypeLibFuncAttribute((short)64)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string VBVersion();
        
        /// <summary>
        /// Not hidden, unlike VBVersion, so it appears in type-library browsers.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809406)]
        [return: global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string Version();
        
        /// <summary>
        /// The caption crosses as a BSTR, and a short comes back. Nothing here shows whether that
        /// short is an index or a status.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809407)]
        public virtual extern short AddTab([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sCaption);
        
        /// <summary>
        /// Takes no arguments and returns nothing, so the call gives no result to check.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809408)]
        public virtual extern void RemoveAllTabs();
        
        /// <summary>
        /// Returns a short like AddTab and RemoveLastTab, so callers that keep tab indices must
        /// re-read them after removals instead of assuming the old positions still hold.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809409)]
        public virtual extern short RemoveTab([global::System.Runtime.InteropServices.InAttribute()] short iTab);
        
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809410)]
        public virtual extern short RemoveLastTab();
        
        /// <summary>
        /// Takes only iTab, with no caption argument, unlike AddTab.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809411)]
        public virtual extern short RelabelTab([global::System.Runtime.InteropServices.InAttribute()] short iTab);
        
        /// <summary>
        /// sURLPicture carries OptionalAttribute, so COM metadata lists it as optional and callers
        /// may omit it. sCaption is required and is marshaled as a BSTR.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809412)]
        public virtual extern short AddItem([global::System.Runtime.InteropServices.InAttribute()] short iTab, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sCaption, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sURLPicture);
        
        /// <summary>
        /// Takes iItemAfter as a short alongside iTab, and has the same optional sURLPicture as
        /// AddItem. Argument order matters: three shorts and strings are passed positionally to
        /// dispatch ID 1610809413, so reordering parameters here would misroute values in the
        /// native call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809413)]
        public virtual extern short InsertItem([global::System.Runtime.InteropServices.InAttribute()] short iTab, [global::System.Runtime.InteropServices.InAttribute()] short iItemAfter, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sCaption, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.OptionalAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sURLPicture);
        
        /// <summary>
        /// Takes only iItem, with no iTab, unlike the other item methods, so the native object
        /// resolves which tab is meant.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809414)]
        public virtual extern void RelabelItem([global::System.Runtime.InteropServices.InAttribute()] short iItem);
        
        /// <summary>
        /// Returns nothing, unlike RemoveItem and RemoveLastItem, which both return a short.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809415)]
        public virtual extern void RemoveAllItems([global::System.Runtime.InteropServices.InAttribute()] short iTab);
        
        /// <summary>
        /// Both indices are shorts, and the result is a short as well. Callers iterating items
        /// while removing should re-query the count from PrivateCollectionGetItemCount rather than
        /// relying on an earlier value.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809416)]
        public virtual extern short RemoveItem([global::System.Runtime.InteropServices.InAttribute()] short iTab, [global::System.Runtime.InteropServices.InAttribute()] short iItem);
        
        /// <summary>
        /// The last member maps to dispatch ID 1610809417, continuing the run that starts at
        /// 1610809398. Any new method added to this class needs a dispatch ID that matches the
        /// native type library rather than the next number in sequence.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1610809417)]
        public virtual extern short RemoveLastItem([global::System.Runtime.InteropServices.InAttribute()] short iTab);
    }
}
