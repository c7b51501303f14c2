/*
 * Declares the COM interop interface through which managed code drives a native object. The object
 * holds tabs and items addressed by 16-bit indexes, along with colors, fonts, pictures, sound URLs
 * and drag-and-drop settings. No member has a body: early-bound calls go through the native vtable
 * in declaration order, and late-bound IDispatch callers find each member by its DispId. Strings,
 * booleans, colors, variants and interface pointers are converted at the boundary as each member's
 * MarshalAs or ComAliasName attribute directs. A failing HRESULT from any call reaches managed
 * code as an exception rather than a return value.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace FenroLin
{
    /// <summary>
    /// ComImport tells the runtime to create this interface's implementation from the native COM
    /// object, found by the Guid below. That Guid is the interface ID used in QueryInterface, so
    /// changing it makes every cast to this interface fail. DefaultMember names Tabs as the default
    /// member, matching the DispId of 0 on that property. FHidden only hides the interface from
    /// type browsers and has no effect on calls.
    /// </summary>
    [ComImport]
    [DefaultMember("Tabs")]
    [Guid("A1E2D40F-6195-4405-9498-69428F4CE0A2")]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public interface ButtnBar___v0
    {
        /// <summary>
        /// The CLR treats a SpecialName method with this name pattern as a placeholder that
        /// reserves vtable slots ahead of the members that follow. This keeps each later member
        /// aligned with its slot in the native interface. Removing it, renaming it or moving
        /// members above it would shift every later call onto the wrong native function.
        /// </summary>
        [SpecialName]
        void _VtblGap7_482();

        /// <summary>
        /// A hidden accessor that takes a tab index and returns the native collection object as a
        /// COM interface pointer, which the runtime wraps for managed use. The index is a short, so
        /// only values from -32768 to 32767 can be passed, and what the native side does with an
        /// index it does not hold comes back as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809398)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemCollection PrivateCollectionGetItems([In] short iTab);

        /// <summary>
        /// Takes the same tab index as the call above plus an item index within it, and returns one
        /// item object as an interface pointer. Both indexes travel as 16-bit values.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809399)]
        [return: MarshalAs(UnmanagedType.Interface)]
        ItemObject PrivateCollectionGetItem([In] short iTab, [In] short iItem);

        /// <summary>
        /// Returns an int count for one tab, while the count properties further down return short.
        /// A caller that stores this result in a short must check the range first.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809400)]
        int PrivateCollectionGetItemCount([In] short iTab);

        /// <summary>
        /// Takes no tab index, so the count it returns is not scoped to one tab.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809401)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        short PrivateCollectionGetItemTotal();

        /// <summary>
        /// DispId 0 is the COM default-value slot, so late-bound callers that use the object itself
        /// as a value get this collection. It is read-only, and FNonBrowsable keeps it out of
        /// property browsers without blocking access from code.
        /// </summary>
        [DispId(0)]
        TabCollection Tabs { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(0)] [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// A read-only property that returns another native object as an interface pointer. Each
        /// read can hand back a runtime wrapper around that object.
        /// </summary>
        [DispId(1745027125)]
        clsNavigation Navigation { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [TypeLibFunc(TypeLibFuncFlags.FNonBrowsable)] [DispId(1745027125)] [return: MarshalAs(UnmanagedType.Interface)] get; }

        /// <summary>
        /// Marshaled as VARIANT_BOOL, a 16-bit value where -1 means true and 0 means false. The
        /// runtime converts between that value and a managed bool in both directions. The getter
        /// and setter share one DispId, as every read-write property here does.
        /// </summary>
        [DispId(1745027124)]
        bool AlwaysShowFirstTab { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027124)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027124)] set; }

        [DispId(1745027123)]
        bool AutoMouseWheel { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027123)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027123)] set; }

        /// <summary>
        /// ComAliasName records that this uint is an OLE_COLOR: red sits in the low byte, then
        /// green, then blue. For example, pure red is 0x000000FF and pure blue is 0x00FF0000. A
        /// value with the high bit set, such as 0x80000005, names a system color index instead of
        /// an RGB value.
        /// </summary>
        [DispId(1745027122)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027122)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027122)] set; }

        /// <summary>
        /// Uses the same OLE_COLOR encoding as BackColor, so values must be packed the same way.
        /// </summary>
        [DispId(1745027121)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint CheckColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027121)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027121)] set; }

        [DispId(1745027120)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint DefaultMaskColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027120)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027120)] set; }

        /// <summary>
        /// Another OLE_COLOR value, read and written as a raw uint with no conversion on the
        /// managed side.
        /// </summary>
        [DispId(1745027119)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint DkShadowColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027119)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027119)] set; }

        /// <summary>
        /// The setter and getter pass the font as a COM interface pointer. This property carries no
        /// DispId of its own; its accessors carry the DispId it shares with let_Font.
        /// </summary>
        stdole.StdFont Font { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027118)] get; [param: In] [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027118)] set; }

        /// <summary>
        /// A separate vtable entry under the same DispId as the Font property, giving a second way
        /// to assign the font. When a COM property has both put and putref forms, the type-library
        /// import maps them to a property setter and a let_ method. This member must stay directly
        /// after Font to keep slot order.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1745027118)]
        void let_Font([In] [MarshalAs(UnmanagedType.Interface)] stdole.StdFont p0);

        [DispId(1745027117)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint HighlightColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027117)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027117)] set; }

        /// <summary>
        /// Read-only and returned as a 32-bit int; the setter is absent, so the handle can only be
        /// read.
        /// </summary>
        [DispId(1745027116)]
        int hwnd { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027116)] get; }

        /// <summary>
        /// Passes a picture object as an interface pointer in both directions and pairs with
        /// let_ItemMouseIcon below, which shares its DispId.
        /// </summary>
        stdole.StdPicture ItemMouseIcon { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027115)] get; [param: In] [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027115)] set; }

        /// <summary>
        /// The by-value assignment form for ItemMouseIcon, kept as its own vtable slot under the
        /// property's DispId.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1745027115)]
        void let_ItemMouseIcon([In] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p0);

        /// <summary>
        /// The value is an enum from the VB runtime library and is marshaled as its underlying
        /// integer. An integer outside the defined constants still crosses the boundary unchecked.
        /// </summary>
        [DispId(1745027114)]
        VBRUN.MousePointerConstants ItemMousePointer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027114)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027114)] set; }

        /// <summary>
        /// A VARIANT_BOOL flag like AlwaysShowFirstTab, converted to and from a managed bool on
        /// each access.
        /// </summary>
        [DispId(1745027113)]
        bool ItemsMoveWithClick { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027113)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027113)] set; }

        [DispId(1745027112)]
        bool ItemsStayDownWithClick { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027112)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027112)] set; }

        /// <summary>
        /// An OLE_COLOR packed as described for BackColor.
        /// </summary>
        [DispId(1745027111)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ItemTextColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027111)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027111)] set; }

        [DispId(1745027110)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ItemTextOverColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027110)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027110)] set; }

        [DispId(1745027109)]
        bool ItemsUnderlineOnMove { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027109)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027109)] set; }

        /// <summary>
        /// An enum from this library, passed as its underlying integer with no range check on the
        /// managed side.
        /// </summary>
        [DispId(1745027108)]
        bbOLEDropMode OLEDropMode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027108)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027108)] set; }

        [DispId(1745027107)]
        bool PlaySounds { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027107)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027107)] set; }

        /// <summary>
        /// A 16-bit value, so a caller assigning from an int must keep it within -32768 to 32767 or
        /// the conversion in C# fails or wraps, depending on the checked context.
        /// </summary>
        [DispId(1745027106)]
        short ScrollDelay { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027106)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027106)] set; }

        [DispId(1745027105)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint ShadowColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027105)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027105)] set; }

        [DispId(1745027104)]
        bool ShowToolTips { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027104)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027104)] set; }

        [DispId(1745027103)]
        bool SmoothScroll { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027103)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027103)] set; }

        /// <summary>
        /// Marshaled as a BSTR. The runtime allocates a BSTR copy of the string for the setter and
        /// frees the BSTR it gets back from the getter after building a managed string.
        /// </summary>
        [DispId(1745027102)]
        string SoundItemURL { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027102)] get; [param: In] [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027102)] set; }

        [DispId(1745027101)]
        string SoundTabUpURL { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027101)] get; [param: In] [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027101)] set; }

        [DispId(1745027100)]
        string SoundTabDownURL { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027100)] get; [param: In] [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027100)] set; }

        /// <summary>
        /// A VARIANT_BOOL flag, read and written like the other boolean properties.
        /// </summary>
        [DispId(1745027099)]
        bool TrackNavigation { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027099)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027099)] set; }

        [DispId(1745027098)]
        bool UseSystemSounds { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027098)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027098)] set; }

        [DispId(1745027097)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint TabColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027097)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027097)] set; }

        /// <summary>
        /// Read-only, so the height can be queried but not set from this interface.
        /// </summary>
        [DispId(1745027096)]
        short TabHeight { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027096)] get; }

        /// <summary>
        /// A picture passed as an interface pointer, paired with let_TabMouseIcon below in the same
        /// way ItemMouseIcon pairs with its let_ method.
        /// </summary>
        stdole.StdPicture TabMouseIcon { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027095)] get; [param: In] [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027095)] set; }

        /// <summary>
        /// The by-value assignment form for TabMouseIcon. It shares that property's DispId and
        /// keeps its own vtable slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1745027095)]
        void let_TabMouseIcon([In] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p0);

        /// <summary>
        /// Marshaled as the underlying integer of the VB runtime enum, the same as
        /// ItemMousePointer.
        /// </summary>
        [DispId(1745027094)]
        VBRUN.MousePointerConstants TabMousePointer { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027094)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027094)] set; }

        [DispId(1745027093)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint TabTextColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027093)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027093)] set; }

        [DispId(1745027092)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint TabTextOverColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027092)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027092)] set; }

        /// <summary>
        /// A read-only 16-bit count, so it cannot report more than 32767 tabs.
        /// </summary>
        [DispId(1745027091)]
        short NumTabs { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027091)] get; }

        /// <summary>
        /// A read-write tab index held as a short. Assigning an index the native object rejects
        /// comes back as an exception.
        /// </summary>
        [DispId(1745027090)]
        short CurrentTab { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027090)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027090)] set; }

        /// <summary>
        /// A BSTR-marshaled string in both directions.
        /// </summary>
        [DispId(1745027089)]
        string CurrentCaption { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027089)] get; [param: In] [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027089)] set; }

        [DispId(1745027088)]
        bool CurrentEnabled { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027088)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027088)] set; }

        /// <summary>
        /// UnmanagedType.Struct on an object marshals it as a VARIANT, so any value COM can hold in
        /// a VARIANT, such as a number, string or interface, can be stored and read back. A null
        /// reference crosses as an empty VARIANT.
        /// </summary>
        [DispId(1745027087)]
        object CurrentTag { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027087)] get; [param: In] [param: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027087)] set; }

        [DispId(1745027086)]
        string CurrentToolTip { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027086)] get; [param: In] [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027086)] set; }

        /// <summary>
        /// An enum from this library, passed as its underlying integer.
        /// </summary>
        [DispId(1745027085)]
        bbViewType CurrentView { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027085)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027085)] set; }

        [DispId(1745027084)]
        bool CurrentVisible { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027084)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027084)] set; }

        /// <summary>
        /// A read-only 16-bit count, with the same range limit as NumTabs.
        /// </summary>
        [DispId(1745027083)]
        short NumItems { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027083)] get; }

        /// <summary>
        /// A read-write item index held as a short.
        /// </summary>
        [DispId(1745027082)]
        short CurrentItem { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027082)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027082)] set; }

        [DispId(1745027081)]
        string CurrentItemCaption { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027081)] get; [param: In] [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027081)] set; }

        [DispId(1745027080)]
        bool CurrentItemEnabled { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027080)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027080)] set; }

        /// <summary>
        /// An OLE_COLOR, encoded as described for BackColor.
        /// </summary>
        [DispId(1745027079)]
        [ComAliasName("stdole.OLE_COLOR")]
        uint CurrentItemMaskColor { [return: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027079)] get; [param: In] [param: ComAliasName("stdole.OLE_COLOR")] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027079)] set; }

        /// <summary>
        /// A picture passed as an interface pointer, paired with let_CurrentItemPicture below.
        /// </summary>
        stdole.StdPicture CurrentItemPicture { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027078)] get; [param: In] [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027078)] set; }

        /// <summary>
        /// The by-value assignment form for CurrentItemPicture under the same DispId. Declaration
        /// order keeps it in the slot right after the property's accessors.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1745027078)]
        void let_CurrentItemPicture([In] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p0);

        /// <summary>
        /// A second picture property, with the same pairing and marshaling as CurrentItemPicture.
        /// </summary>
        stdole.StdPicture CurrentItemSmallPicture { [return: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027077)] get; [param: In] [param: MarshalAs(UnmanagedType.Interface)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027077)] set; }

        /// <summary>
        /// The by-value assignment form for CurrentItemSmallPicture, in its own vtable slot.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [SpecialName]
        [DispId(1745027077)]
        void let_CurrentItemSmallPicture([In] [MarshalAs(UnmanagedType.Interface)] stdole.StdPicture p0);

        /// <summary>
        /// Marshaled as a VARIANT like CurrentTag, so it can hold any VARIANT-compatible value.
        /// </summary>
        [DispId(1745027076)]
        object CurrentItemTag { [return: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027076)] get; [param: In] [param: MarshalAs(UnmanagedType.Struct)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027076)] set; }

        [DispId(1745027075)]
        string CurrentItemToolTip { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027075)] get; [param: In] [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027075)] set; }

        /// <summary>
        /// A BSTR string in both directions, separate from the picture object properties above.
        /// </summary>
        [DispId(1745027074)]
        string CurrentItemURLPicture { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027074)] get; [param: In] [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027074)] set; }

        [DispId(1745027073)]
        string CurrentItemURLSmallPicture { [return: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027073)] get; [param: In] [param: MarshalAs(UnmanagedType.BStr)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027073)] set; }

        [DispId(1745027072)]
        bool CurrentItemVisible { [return: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027072)] get; [param: In] [param: MarshalAs(UnmanagedType.VariantBool)] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027072)] set; }

        /// <summary>
        /// Takes a tab index and an item index as 16-bit values and returns nothing. Any failure
        /// surfaces only as an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809404)]
        void OLEDrag([In] short iTab, [In] short iItem);

        /// <summary>
        /// DispId -552 is the standard OLE automation ID for an About box, which lets containers
        /// that look up that ID find this method.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(-552)]
        void AboutBox();

        /// <summary>
        /// Hidden from browsers. It returns a BSTR that the runtime turns into a managed string and
        /// then frees.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [TypeLibFunc(TypeLibFuncFlags.FHidden)]
        [DispId(1610809405)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string VBVersion();

        /// <summary>
        /// Returns a BSTR converted to a managed string, the same way as VBVersion.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809406)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string Version();

        /// <summary>
        /// The caption goes in as a BSTR, and a 16-bit value comes back. A caller that keeps that
        /// result must fit it in a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809407)]
        short AddTab([In] [MarshalAs(UnmanagedType.BStr)] string sCaption);

        /// <summary>
        /// Takes no arguments and returns nothing, so its outcome shows only through later reads
        /// such as NumTabs, or through an exception.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809408)]
        void RemoveAllTabs();

        /// <summary>
        /// Takes a tab index as a short and returns a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809409)]
        short RemoveTab([In] short iTab);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809410)]
        short RemoveLastTab();

        /// <summary>
        /// Takes only a tab index. The text it uses is not passed through this call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809411)]
        short RelabelTab([In] short iTab);

        /// <summary>
        /// The Optional attribute lets callers leave out the picture URL; C# then passes null,
        /// which crosses as a null BSTR. The tab index and caption are required.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809412)]
        short AddItem([In] short iTab, [In] [MarshalAs(UnmanagedType.BStr)] string sCaption, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string sURLPicture);

        /// <summary>
        /// Like AddItem, but with an extra index naming the item to insert after. Both indexes are
        /// 16-bit, and the picture URL may again be omitted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809413)]
        short InsertItem([In] short iTab, [In] short iItemAfter, [In] [MarshalAs(UnmanagedType.BStr)] string sCaption, [In] [Optional] [MarshalAs(UnmanagedType.BStr)] string sURLPicture);

        /// <summary>
        /// Takes only an item index, with no tab index alongside it as RemoveItem has.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809414)]
        void RelabelItem([In] short iItem);

        /// <summary>
        /// Takes a tab index and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809415)]
        void RemoveAllItems([In] short iTab);

        /// <summary>
        /// Takes both a tab index and an item index as shorts and returns a short.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809416)]
        short RemoveItem([In] short iTab, [In] short iItem);

        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(1610809417)]
        short RemoveLastItem([In] short iTab);

        /// <summary>
        /// Declared last, so its accessors occupy the final vtable slots of this interface. Any
        /// member added to match the native interface must follow the native slot order rather than
        /// simply going at the end.
        /// </summary>
        [DispId(1745027146)]
        bbOLEDragMode OLEDragMode { [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027146)] get; [param: In] [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] [DispId(1745027146)] set; }
    }
}
