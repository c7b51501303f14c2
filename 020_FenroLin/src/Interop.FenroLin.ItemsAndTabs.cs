/*
 * Declares the managed COM interop surface for a button-bar control whose tabs hold items.
 * _ButtnBar drives the control as a whole. The collection interfaces and classes add, insert,
 * move, swap, remove, index and enumerate entries, and the object classes set pictures or call
 * UserRelabel on one entry. Every member is a declaration only: the runtime routes each call to
 * the registered COM component, matched by GUID and DispId, so no state is kept on the managed
 * side. CS1591 is disabled because these public declarations carry no XML doc comments.
 */
#pragma warning disable CS1591

namespace FenroLin
{
    using System;
    using System.Runtime.InteropServices;
    using stdole;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using VBRUN;
    
    /// <summary>
    /// This dual, nonextensible interface reaches the control as a whole. For a ComImport
    /// interface, the order of declaration fixes each method's vtable slot. Adding, removing or
    /// reordering members shifts the later slots and breaks vtable calls, even when every DispId is
    /// still correct.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [DefaultMember("Tabs")]
    [Guid("8F8C4559-BD2F-4CE8-AD7A-BEE832153068")]
    public interface _ButtnBar
    {
        /// <summary>
        /// Hidden helpers (0x40 is TypeLibFuncFlags.FHidden) that address a tab's items by tab and
        /// item number. A short is a 16-bit value, so no index above 32767 can be passed.
        /// </summary>
        [DispId(1610809398)]
        [TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemCollection PrivateCollectionGetItems([In] short iTab);

        [DispId(1610809399)]
        [TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemObject PrivateCollectionGetItem([In] short iTab, [In] short iItem);

        [DispId(1610809400)]
        [TypeLibFunc(0x40)]
        int PrivateCollectionGetItemCount([In] short iTab);

        [DispId(1610809401)]
        [TypeLibFunc(0x40)]
        short PrivateCollectionGetItemTotal();

        /// <summary>
        /// The let_ methods are property-put setters exposed as plain methods. The StdFont or
        /// StdPicture goes across as a COM interface reference.
        /// </summary>
        [DispId(1745027118)]
        void let_Font([In][MarshalAs(UnmanagedType.Interface)] StdFont p0);

        [DispId(1745027115)]
        void let_ItemMouseIcon([In][MarshalAs(UnmanagedType.Interface)] StdPicture p0);

        [DispId(1745027095)]
        void let_TabMouseIcon([In][MarshalAs(UnmanagedType.Interface)] StdPicture p0);

        [DispId(1745027078)]
        void let_CurrentItemPicture([In][MarshalAs(UnmanagedType.Interface)] StdPicture p0);

        [DispId(1745027077)]
        void let_CurrentItemSmallPicture([In][MarshalAs(UnmanagedType.Interface)] StdPicture p0);

        [DispId(1610809404)]
        void OLEDrag([In] short iTab, [In] short iItem);

        /// <summary>
        /// -552 is the standard DISPID_ABOUTBOX, so containers that look for that id can invoke
        /// this member.
        /// </summary>
        [DispId(-552)]
        void AboutBox();

        [DispId(1610809405)]
        [TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string VBVersion();

        [DispId(1610809406)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Version();

        [DispId(1610809407)]
        short AddTab([In][MarshalAs(UnmanagedType.BStr)] string sCaption);

        [DispId(1610809408)]
        void RemoveAllTabs();

        [DispId(1610809409)]
        short RemoveTab([In] short iTab);

        [DispId(1610809410)]
        short RemoveLastTab();

        [DispId(1610809411)]
        short RelabelTab([In] short iTab);

        /// <summary>
        /// sURLPicture is marked Optional but, unlike ItemCollectionClass.Add, declares no default
        /// value.
        /// </summary>
        [DispId(1610809412)]
        short AddItem([In] short iTab, [In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In][Optional][MarshalAs(UnmanagedType.BStr)] string sURLPicture);

        /// <summary>
        /// InsertItem takes the tab and an existing item index, iItemAfter, in addition to
        /// AddItem's caption and picture.
        /// </summary>
        [DispId(1610809413)]
        short InsertItem([In] short iTab, [In] short iItemAfter, [In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In][Optional][MarshalAs(UnmanagedType.BStr)] string sURLPicture);

        [DispId(1610809414)]
        void RelabelItem([In] short iItem);

        [DispId(1610809415)]
        void RemoveAllItems([In] short iTab);

        [DispId(1610809416)]
        short RemoveItem([In] short iTab, [In] short iItem);

        [DispId(1610809417)]
        short RemoveLastItem([In] short iTab);
    }

    /// <summary>
    /// Same members, DispIds and member order as _ItemCollection, but with its own GUID and only
    /// the FHidden type-lib flag. ItemCollectionClass does not list this interface, so a cast to it
    /// works only if the COM object answers QueryInterface for this GUID.
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [DefaultMember("item")]
    [Guid("5BB70292-ADF5-4EDB-8006-E8BB9A5A41E1")]
    public interface ItemCollection___v0 : IEnumerable
    {
        /// <summary>
        /// The sURLPicture and bEnabled defaults are compiled into each caller, so changing them
        /// here only affects code rebuilt against this declaration.
        /// </summary>
        [DispId(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemObject Add([In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In][MarshalAs(UnmanagedType.BStr)] string sURLPicture = "", [In] bool bEnabled = true);

        [DispId(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemObject Insert([In][MarshalAs(UnmanagedType.Struct)] object ItemAfter, [In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In][MarshalAs(UnmanagedType.BStr)] string sURLPicture = "", [In] bool bEnabled = true);

        /// <summary>
        /// When iTo is omitted, the caller passes 0.
        /// </summary>
        [DispId(1610809347)]
        void Move([In] short iFrom, [In] short iTo = 0);

        [DispId(1610809348)]
        int Count();

        [DispId(1610809349)]
        bool Remove([In][MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// DispId 0 is DISPID_VALUE and matches DefaultMember("item"), so late-bound callers can
        /// index the collection directly. Index travels as a VARIANT, so the component decides
        /// which argument types it accepts.
        /// </summary>
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemObject item([In][MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// -4 is DISPID_NEWENUM. The custom marshaler wraps the component's IEnumVARIANT as an
        /// IEnumerator, which lets foreach walk the items. The new modifier hides
        /// IEnumerable.GetEnumerator so that this marshaling attribute applies.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        [DispId(1610809351)]
        void Swap([In] short iFrom, [In] short iTo = 0);
    }

    /// <summary>
    /// This is the dual interface that ItemCollectionClass implements. Its member order sets its
    /// vtable layout just as in _ButtnBar.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [DefaultMember("item")]
    [Guid("BAF11658-253C-43BB-8340-C65D160CE8D8")]
    public interface _ItemCollection : IEnumerable
    {
        [DispId(1610809345)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemObject Add([In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In][MarshalAs(UnmanagedType.BStr)] string sURLPicture = "", [In] bool bEnabled = true);

        [DispId(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemObject Insert([In][MarshalAs(UnmanagedType.Struct)] object ItemAfter, [In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In][MarshalAs(UnmanagedType.BStr)] string sURLPicture = "", [In] bool bEnabled = true);

        [DispId(1610809347)]
        void Move([In] short iFrom, [In] short iTo = 0);

        [DispId(1610809348)]
        int Count();

        [DispId(1610809349)]
        bool Remove([In][MarshalAs(UnmanagedType.Struct)] object Index);

        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemObject item([In][MarshalAs(UnmanagedType.Struct)] object Index);

        [DispId(-4)]
        [TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        new IEnumerator GetEnumerator();

        [DispId(1610809351)]
        void Swap([In] short iFrom, [In] short iTo = 0);
    }

    /// <summary>
    /// Creating this class with new asks COM to instantiate the coclass registered under this GUID.
    /// ClassInterface None generates no class interface, so its members are reached only through
    /// the interfaces listed.
    /// </summary>
    [ComImport()]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("CF7832EF-2B3A-11D3-B426-BD7E092DC9FA")]
    [DefaultMember("item")]
    public class ItemCollectionClass : _ItemCollection, ItemCollection, IEnumerable
    {
        /// <summary>
        /// InternalCall with MethodCodeType.Runtime leaves the body to the runtime, which forwards
        /// each extern call to the COM object. In a class, member order does not set vtable slots;
        /// the interfaces do.
        /// </summary>
        [DispId(1610809345)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ItemObject Add([In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In][MarshalAs(UnmanagedType.BStr)] string sURLPicture = "", [In] bool bEnabled = true);

        [DispId(1610809346)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern ItemObject Insert([In][MarshalAs(UnmanagedType.Struct)] object ItemAfter, [In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In][MarshalAs(UnmanagedType.BStr)] string sURLPicture = "", [In] bool bEnabled = true);

        [DispId(1610809347)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Move([In] short iFrom, [In] short iTo = 0);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809348)]
        public virtual extern int Count();

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809349)]
        public virtual extern bool Remove([In][MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// This is the default member, so item(1) or item with any other VARIANT-convertible
        /// argument is passed unchanged to the component.
        /// </summary>
        [DispId(0)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern ItemObject item([In][MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// The class repeats the enumerator marshaling so that a foreach over the class, not only
        /// over the interface, gets an IEnumerator wrapper.
        /// </summary>
        [DispId(-4)]
        [TypeLibFunc(0x40)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();

        [DispId(1610809351)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Swap([In] short iFrom, [In] short iTo = 0);
    }

    /// <summary>
    /// This interface exposes only the two picture setters and UserRelabel.
    /// </summary>
    [ComImport]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    [Guid("CA9094A4-F429-4F21-8483-12F04FB5CD95")]
    [DefaultMember("Caption")]
    public interface _ItemObject
    {
        [DispId(1745027088)]
        void let_Picture([In][MarshalAs(UnmanagedType.Interface)] StdPicture p0);

        [DispId(1745027087)]
        void let_SmallPicture([In][MarshalAs(UnmanagedType.Interface)] StdPicture p0);

        [DispId(1610809364)]
        void UserRelabel();
    }
    
    /// <summary>
    /// SmallPicture is declared before Picture here, the reverse of _ItemObject. That is harmless
    /// because a class's extern members bind to interface methods by signature, not by position.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("Caption")]
    [ComImport]
    [Guid("CF7832ED-2B3A-11D3-B426-BD7E092DC9FA")]
    public class ItemObjectClass : _ItemObject, ItemObject
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1745027087)]
        public virtual extern void let_SmallPicture([In][MarshalAs(UnmanagedType.Interface)] StdPicture p0);

        [DispId(1745027088)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void let_Picture([In][MarshalAs(UnmanagedType.Interface)] StdPicture p0);

        [DispId(1610809364)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UserRelabel();
    }

    /// <summary>
    /// TabCollectionClass has no Insert, Move or Swap. Its Count uses DispId 1610809347, while the
    /// item collection's Count uses 1610809348, so the two collection types do not share DispIds.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [DefaultMember("item")]
    [Guid("CF7832F3-2B3A-11D3-B426-BD7E092DC9FA")]
    public class TabCollectionClass : _TabCollection, TabCollection, IEnumerable
    {
        /// <summary>
        /// bbView defaults to bbViewType.LargeIcons, and that default is compiled into callers like
        /// the other defaults here.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Interface)]
        [DispId(1610809345)]
        public virtual extern TabObject Add([In][MarshalAs(UnmanagedType.BStr)] string sCaption, [In] bbViewType bbView = bbViewType.LargeIcons, [In] bool bEnabled = true);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(1610809347)]
        public virtual extern int Count();

        [DispId(1610809348)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool Remove([In][MarshalAs(UnmanagedType.Struct)] object Index);

        /// <summary>
        /// As in ItemCollectionClass, DispId 0 makes item the default member, and Index is passed
        /// as a VARIANT.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(0)]
        [return: MarshalAs(UnmanagedType.Interface)]
        public virtual extern TabObject item([In][MarshalAs(UnmanagedType.Struct)] object Index);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [DispId(-4)]
        [TypeLibFunc(0x40)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        public virtual extern IEnumerator GetEnumerator();
    }

    /// <summary>
    /// Creating this class with new instantiates the coclass registered under this GUID. Calls go
    /// through _TabObject or TabObject.
    /// </summary>
    [ComImport]
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("CF7832F1-2B3A-11D3-B426-BD7E092DC9FA")]
    [DefaultMember("Caption")]
    public class TabObjectClass : _TabObject, TabObject
    {
        /// <summary>
        /// RemoveAllItems takes no index, while _ButtnBar.RemoveAllItems needs an iTab argument to
        /// choose the tab.
        /// </summary>
        [DispId(1610809355)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveAllItems();

        /// <summary>
        /// UserRelabel takes no arguments and returns nothing, so any result shows up only in the
        /// component's own state.
        /// </summary>
        [DispId(1610809356)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void UserRelabel();
    }
}
