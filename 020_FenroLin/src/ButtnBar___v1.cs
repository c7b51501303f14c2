/*
 * Declares the managed view of a COM interface for a component that holds tabs, each with its own
 * list of items. It has no bodies: every member is forwarded to the COM object. Early-bound calls
 * go through vtable slots in declaration order, and late-bound calls go through the DispId on each
 * member. Tabs are addressed by a short tab index and items by a tab index plus a short item
 * index. The Current-prefixed properties take no index, so the tab or item they act on is settled
 * inside the component, not by the caller's arguments. Colours travel as OLE_COLOR values typed as
 * uint, text as BSTR, tags as VARIANT, and fonts and pictures as interface pointers.
 */
namespace FenroLin
{
    using stdole;
    using System;
    using VBRUN;

    /// <summary>
    /// ComImport with this Guid binds the interface to the COM interface of that IID, so the
    /// runtime asks the object for exactly this Guid; changing it makes the cast to this interface
    /// fail. DefaultMember names Tabs, which also carries DispId 0, the dispatch id of an object's
    /// default value, so a late-bound caller that uses the object without a member name reaches
    /// Tabs. FHidden keeps the interface out of browsers that honour type library flags.
    /// </summary>
    [System.Runtime.InteropServices.ComImport, System.Runtime.InteropServices.Guid("77821C19-0530-49D3-A325-9CCD81B43C1E")]
    [System.Reflection.DefaultMemberAttribute("Tabs"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public interface ButtnBar___v1
    {
        /// <summary>
        /// Under the runtime's _VtblGap naming rule this placeholder reserves vtable slots ahead of
        /// the first declared member, so each following member lands on the slot the COM object
        /// expects, and no managed code calls it. Slots follow declaration order from here down, so
        /// inserting, removing or reordering any member below shifts every later slot and sends
        /// early-bound calls to the wrong function.
        /// </summary>
        void _VtblGap7_482();

        // Methods:
        [System.Runtime.InteropServices.DispId(0x60030036)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ItemCollection PrivateCollectionGetItems([System.Runtime.InteropServices.In] short iTab);

        /// <summary>
        /// Takes both a tab index and an item index as 16-bit values passed in only. MarshalAs
        /// Interface means the result comes back as a COM interface pointer wrapped in a runtime
        /// callable wrapper, and a null pointer from the component arrives as null. FHidden hides
        /// it from listings that honour the flag, as with its neighbours.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030037)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        ItemObject PrivateCollectionGetItem([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);

        /// <summary>
        /// Returns an int for one tab, while NumItems and the other counts in this interface are
        /// short, so code comparing the two must convert one side explicitly.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030038)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        int PrivateCollectionGetItemCount([System.Runtime.InteropServices.In] short iTab);

        /// <summary>
        /// Takes no tab index at all and returns short, unlike the per-tab count above; the two are
        /// separate COM calls with separate DispIds.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030039)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        short PrivateCollectionGetItemTotal();

        // Properties:
        [System.Runtime.InteropServices.DispId(0x00000000)]
        TabCollection Tabs { [System.Runtime.InteropServices.DispId(0x00000000)] [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }

        /// <summary>
        /// Navigation, like Tabs, has only a getter, so callers can never replace the object
        /// itself, though they may still change it through the returned interface. FNonBrowsable on
        /// the getter keeps it out of property browsers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030035)]
        clsNavigation Navigation { [System.Runtime.InteropServices.DispId(0x68030035)] [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FNonBrowsable)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; }

        /// <summary>
        /// Bool properties on a COM interface marshal as VARIANT_BOOL by default, so true crosses
        /// as -1 and false as 0. Code talking to the object by raw integers must use -1, not 1.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030034)]
        bool AlwaysShowFirstTab { [System.Runtime.InteropServices.DispId(0x68030034)] get; [System.Runtime.InteropServices.DispId(0x68030034)] set; }

        /// <summary>
        /// The property and both of its accessors carry the same DispId, so a late-bound get and
        /// put both resolve to one member. Dropping the id from an accessor would leave that
        /// accessor without the number late-bound callers use.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030033)]
        bool AutoMouseWheel { [System.Runtime.InteropServices.DispId(0x68030033)] get; [System.Runtime.InteropServices.DispId(0x68030033)] set; }

        /// <summary>
        /// The ComAliasName only labels the uint as an OLE_COLOR; marshalling stays a plain 32-bit
        /// unsigned value. With the top byte zero, the low byte holds red, then green, then blue,
        /// so pure red is 0x000000FF and pure blue is 0x00FF0000. A value with the high bit set
        /// names a system colour instead.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030032)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint BackColor { [System.Runtime.InteropServices.DispId(0x68030032)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030032)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Same OLE_COLOR encoding as BackColor; passing a .NET Color needs conversion to this
        /// packed form first.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030031)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint CheckColor { [System.Runtime.InteropServices.DispId(0x68030031)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030031)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Another OLE_COLOR under its own DispId; each colour property is independent and setting
        /// one leaves the others untouched.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030030)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint DefaultMaskColor { [System.Runtime.InteropServices.DispId(0x68030030)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030030)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// OLE_COLOR again; the DispIds of these properties fall by one per declaration, so a new
        /// property needs an id not already taken.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803002F)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint DkShadowColor { [System.Runtime.InteropServices.DispId(0x6803002F)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x6803002F)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Getter and setter both marshal a StdFont interface pointer; the C# setter is the put
        /// that assigns the object itself.
        /// </summary>
        StdFont Font { [System.Runtime.InteropServices.DispId(0x6803002E)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; [System.Runtime.InteropServices.DispId(0x6803002E)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] set; }
        /// <summary>
        /// Carries the same DispId as Font, giving a second put for the font beside the property
        /// setter, matching the Let form next to the Set form in Visual Basic terms. Its place in
        /// the list fixes its own vtable slot, just as for every other member.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803002E)]
        void let_Font([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdFont p0);

        /// <summary>
        /// OLE_COLOR with the same packed red, green and blue layout as the other colour
        /// properties.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803002D)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint HighlightColor { [System.Runtime.InteropServices.DispId(0x6803002D)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x6803002D)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Get-only 32-bit value; there is no setter, so assigning it from .NET code does not
        /// compile.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803002C)]
        int hwnd { [System.Runtime.InteropServices.DispId(0x6803002C)] get; }

        /// <summary>
        /// Same getter, setter and let_ pattern as Font, with a StdPicture interface pointer in
        /// place of a font.
        /// </summary>
        StdPicture ItemMouseIcon { [System.Runtime.InteropServices.DispId(0x6803002B)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; [System.Runtime.InteropServices.DispId(0x6803002B)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] set; }
        /// <summary>
        /// Shares DispId 0x6803002B with ItemMouseIcon, so late-bound callers reach both puts under
        /// one number while early-bound callers use separate slots.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803002B)]
        void let_ItemMouseIcon([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture p0);

        /// <summary>
        /// VBRUN.MousePointerConstants is the Visual Basic runtime's mouse pointer enumeration; it
        /// crosses as its underlying integer value, so an undefined number is not rejected by the
        /// marshaller.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803002A)]
        VBRUN.MousePointerConstants ItemMousePointer { [System.Runtime.InteropServices.DispId(0x6803002A)] get; [System.Runtime.InteropServices.DispId(0x6803002A)] set; }

        /// <summary>
        /// VARIANT_BOOL flag like the others; no argument is involved, only the object's own
        /// setting.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030029)]
        bool ItemsMoveWithClick { [System.Runtime.InteropServices.DispId(0x68030029)] get; [System.Runtime.InteropServices.DispId(0x68030029)] set; }

        /// <summary>
        /// Independent VARIANT_BOOL flag under its own DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030028)]
        bool ItemsStayDownWithClick { [System.Runtime.InteropServices.DispId(0x68030028)] get; [System.Runtime.InteropServices.DispId(0x68030028)] set; }

        /// <summary>
        /// OLE_COLOR for item text, separate from TabTextColor further down.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030027)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint ItemTextColor { [System.Runtime.InteropServices.DispId(0x68030027)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030027)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// OLE_COLOR, kept apart from ItemTextColor so the two values can differ.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030026)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint ItemTextOverColor { [System.Runtime.InteropServices.DispId(0x68030026)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030026)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// VARIANT_BOOL flag with its own DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030025)]
        bool ItemsUnderlineOnMove { [System.Runtime.InteropServices.DispId(0x68030025)] get; [System.Runtime.InteropServices.DispId(0x68030025)] set; }

        /// <summary>
        /// Enumeration property marshalled as its underlying integer; the drag-side counterpart
        /// OLEDragMode sits at the end of the interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030024)]
        bbOLEDropMode OLEDropMode { [System.Runtime.InteropServices.DispId(0x68030024)] get; [System.Runtime.InteropServices.DispId(0x68030024)] set; }

        /// <summary>
        /// VARIANT_BOOL flag; the sound string properties below are separate settings with their
        /// own DispIds.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030023)]
        bool PlaySounds { [System.Runtime.InteropServices.DispId(0x68030023)] get; [System.Runtime.InteropServices.DispId(0x68030023)] set; }

        /// <summary>
        /// Typed short, so only -32768 to 32767 fits. An int such as 40000 cast to short without
        /// checking wraps to -25536, since 40000 minus 65536 is -25536, so range-check before the
        /// cast.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030022)]
        short ScrollDelay { [System.Runtime.InteropServices.DispId(0x68030022)] get; [System.Runtime.InteropServices.DispId(0x68030022)] set; }

        /// <summary>
        /// OLE_COLOR, paired by name with DkShadowColor but held under a different DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030021)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint ShadowColor { [System.Runtime.InteropServices.DispId(0x68030021)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030021)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// VARIANT_BOOL flag.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030020)]
        bool ShowToolTips { [System.Runtime.InteropServices.DispId(0x68030020)] get; [System.Runtime.InteropServices.DispId(0x68030020)] set; }

        /// <summary>
        /// VARIANT_BOOL flag.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803001F)]
        bool SmoothScroll { [System.Runtime.InteropServices.DispId(0x6803001F)] get; [System.Runtime.InteropServices.DispId(0x6803001F)] set; }

        /// <summary>
        /// Strings cross as BSTR in both directions; a null .NET string goes across as a null BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803001E)]
        string SoundItemURL { [System.Runtime.InteropServices.DispId(0x6803001E)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispId(0x6803001E)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// BSTR string with the same marshalling rules as SoundItemURL.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803001D)]
        string SoundTabUpURL { [System.Runtime.InteropServices.DispId(0x6803001D)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispId(0x6803001D)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// BSTR string under its own DispId, set independently of the two above.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803001C)]
        string SoundTabDownURL { [System.Runtime.InteropServices.DispId(0x6803001C)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispId(0x6803001C)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// VARIANT_BOOL flag.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803001B)]
        bool TrackNavigation { [System.Runtime.InteropServices.DispId(0x6803001B)] get; [System.Runtime.InteropServices.DispId(0x6803001B)] set; }

        /// <summary>
        /// VARIANT_BOOL flag, independent of PlaySounds in this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803001A)]
        bool UseSystemSounds { [System.Runtime.InteropServices.DispId(0x6803001A)] get; [System.Runtime.InteropServices.DispId(0x6803001A)] set; }

        /// <summary>
        /// OLE_COLOR for tabs, separate from BackColor.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030019)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint TabColor { [System.Runtime.InteropServices.DispId(0x68030019)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030019)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Get-only short; callers cannot set it through this interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030018)]
        short TabHeight { [System.Runtime.InteropServices.DispId(0x68030018)] get; }

        /// <summary>
        /// Same pattern as ItemMouseIcon, with a StdPicture getter and setter plus a let_ method
        /// below.
        /// </summary>
        StdPicture TabMouseIcon { [System.Runtime.InteropServices.DispId(0x68030017)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; [System.Runtime.InteropServices.DispId(0x68030017)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] set; }
        /// <summary>
        /// Second put for TabMouseIcon under the same DispId, as with let_ItemMouseIcon.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030017)]
        void let_TabMouseIcon([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture p0);

        /// <summary>
        /// Same VBRUN mouse pointer enumeration as ItemMousePointer, held as a separate value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030016)]
        VBRUN.MousePointerConstants TabMousePointer { [System.Runtime.InteropServices.DispId(0x68030016)] get; [System.Runtime.InteropServices.DispId(0x68030016)] set; }

        /// <summary>
        /// OLE_COLOR for tab text.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030015)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint TabTextColor { [System.Runtime.InteropServices.DispId(0x68030015)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030015)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// OLE_COLOR, distinct from TabTextColor.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030014)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint TabTextOverColor { [System.Runtime.InteropServices.DispId(0x68030014)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030014)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// Get-only short, so the count it reports can never exceed 32767.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030013)]
        short NumTabs { [System.Runtime.InteropServices.DispId(0x68030013)] get; }

        /// <summary>
        /// Read-write short, the same type as every iTab parameter, so a value read here can be
        /// passed straight to them.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030012)]
        short CurrentTab { [System.Runtime.InteropServices.DispId(0x68030012)] get; [System.Runtime.InteropServices.DispId(0x68030012)] set; }

        /// <summary>
        /// BSTR caption with no index argument; the caption it reads and writes is chosen inside
        /// the component.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030011)]
        string CurrentCaption { [System.Runtime.InteropServices.DispId(0x68030011)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispId(0x68030011)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// VARIANT_BOOL flag without an index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030010)]
        bool CurrentEnabled { [System.Runtime.InteropServices.DispId(0x68030010)] get; [System.Runtime.InteropServices.DispId(0x68030010)] set; }

        /// <summary>
        /// Marshalled as a VARIANT, so any .NET value can be stored: an int becomes VT_I4, a string
        /// VT_BSTR and null VT_EMPTY. Reading back yields the matching .NET type, not necessarily
        /// the type first stored.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803000F)]
        object CurrentTag { [System.Runtime.InteropServices.DispId(0x6803000F)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] get; [System.Runtime.InteropServices.DispId(0x6803000F)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] set; }

        /// <summary>
        /// BSTR string without an index, like CurrentCaption.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803000E)]
        string CurrentToolTip { [System.Runtime.InteropServices.DispId(0x6803000E)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispId(0x6803000E)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Enumeration marshalled as its underlying integer.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803000D)]
        bbViewType CurrentView { [System.Runtime.InteropServices.DispId(0x6803000D)] get; [System.Runtime.InteropServices.DispId(0x6803000D)] set; }

        /// <summary>
        /// VARIANT_BOOL flag without an index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803000C)]
        bool CurrentVisible { [System.Runtime.InteropServices.DispId(0x6803000C)] get; [System.Runtime.InteropServices.DispId(0x6803000C)] set; }

        /// <summary>
        /// Takes no tab index and returns short, whereas PrivateCollectionGetItemCount takes one
        /// and returns int.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803000B)]
        short NumItems { [System.Runtime.InteropServices.DispId(0x6803000B)] get; }

        /// <summary>
        /// Read-write short, the same type as the iItem parameters of the item methods.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803000A)]
        short CurrentItem { [System.Runtime.InteropServices.DispId(0x6803000A)] get; [System.Runtime.InteropServices.DispId(0x6803000A)] set; }

        /// <summary>
        /// BSTR text without an index.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030009)]
        string CurrentItemCaption { [System.Runtime.InteropServices.DispId(0x68030009)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispId(0x68030009)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// VARIANT_BOOL flag.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030008)]
        bool CurrentItemEnabled { [System.Runtime.InteropServices.DispId(0x68030008)] get; [System.Runtime.InteropServices.DispId(0x68030008)] set; }

        /// <summary>
        /// OLE_COLOR; the item-level counterpart of DefaultMaskColor, under its own DispId.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030007)]
        [System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")]
        uint CurrentItemMaskColor { [System.Runtime.InteropServices.DispId(0x68030007)] [return: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] get; [System.Runtime.InteropServices.DispId(0x68030007)] [param: System.Runtime.InteropServices.ComAliasName("stdole.OLE_COLOR")] set; }

        /// <summary>
        /// StdPicture property followed by a let_ method, the same two-put pattern as Font.
        /// </summary>
        StdPicture CurrentItemPicture { [System.Runtime.InteropServices.DispId(0x68030006)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; [System.Runtime.InteropServices.DispId(0x68030006)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] set; }
        /// <summary>
        /// Shares DispId 0x68030006 with CurrentItemPicture.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030006)]
        void let_CurrentItemPicture([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture p0);

        /// <summary>
        /// Second picture property with its own DispId, set apart from CurrentItemPicture.
        /// </summary>
        StdPicture CurrentItemSmallPicture { [System.Runtime.InteropServices.DispId(0x68030005)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] get; [System.Runtime.InteropServices.DispId(0x68030005)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] set; }
        /// <summary>
        /// Shares DispId 0x68030005 with CurrentItemSmallPicture.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030005)]
        void let_CurrentItemSmallPicture([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] stdole.StdPicture p0);

        /// <summary>
        /// VARIANT tag for the item, with the same conversions as CurrentTag.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030004)]
        object CurrentItemTag { [System.Runtime.InteropServices.DispId(0x68030004)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] get; [System.Runtime.InteropServices.DispId(0x68030004)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] set; }

        /// <summary>
        /// BSTR string.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030003)]
        string CurrentItemToolTip { [System.Runtime.InteropServices.DispId(0x68030003)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispId(0x68030003)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// BSTR string, a separate value from the StdPicture held in CurrentItemPicture.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030002)]
        string CurrentItemURLPicture { [System.Runtime.InteropServices.DispId(0x68030002)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispId(0x68030002)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// BSTR string paired with CurrentItemSmallPicture in the same way.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030001)]
        string CurrentItemURLSmallPicture { [System.Runtime.InteropServices.DispId(0x68030001)] [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] get; [System.Runtime.InteropServices.DispId(0x68030001)] [param: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] set; }

        /// <summary>
        /// Closes the run of property DispIds that falls by one from 0x68030035 to 0x68030000; the
        /// methods that follow restart at 0x6003003C.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x68030000)]
        bool CurrentItemVisible { [System.Runtime.InteropServices.DispId(0x68030000)] get; [System.Runtime.InteropServices.DispId(0x68030000)] set; }

        // Methods:
        [System.Runtime.InteropServices.DispId(0x6003003C)]
        void OLEDrag([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);

        /// <summary>
        /// DispId -552 is the standard OLE dispatch id for a control's About box, which containers
        /// look up by that number rather than by name, so it must keep this value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(-552)]
        void AboutBox();

        /// <summary>
        /// Hidden by FHidden; the returned BSTR becomes a .NET string, and a null BSTR arrives as
        /// null.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6003003D)]
        [System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string VBVersion();

        /// <summary>
        /// Visible counterpart of VBVersion, with its own DispId and the same BSTR return.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6003003E)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string Version();

        /// <summary>
        /// Method DispIds from here run upward by one per method in declaration order, ending at
        /// 0x60030049 with RemoveLastItem. The caption crosses as a BSTR and the call returns a
        /// short.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6003003F)]
        short AddTab([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sCaption);

        /// <summary>
        /// Returns nothing, unlike RemoveTab and RemoveLastTab, which each return a short.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030040)]
        void RemoveAllTabs();

        /// <summary>
        /// Takes the tab index as a short passed in only; a caller holding an int must narrow it
        /// first.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030041)]
        short RemoveTab([System.Runtime.InteropServices.In] short iTab);

        /// <summary>
        /// Takes no arguments and returns a short.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030042)]
        short RemoveLastTab();

        /// <summary>
        /// Takes only a tab index and returns a short, while RelabelItem below returns nothing.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030043)]
        short RelabelTab([System.Runtime.InteropServices.In] short iTab);

        /// <summary>
        /// The caption is required; sURLPicture is marked Optional in the COM signature, and when
        /// given it crosses as a BSTR.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030044)]
        short AddItem([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sCaption, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sURLPicture);

        /// <summary>
        /// Takes a tab index and an item index before the caption, all in the short range, with the
        /// same optional BSTR picture argument as AddItem.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030045)]
        short InsertItem([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItemAfter, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sCaption, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sURLPicture);

        /// <summary>
        /// Takes only an item index with no tab index, unlike RemoveItem and InsertItem.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030046)]
        void RelabelItem([System.Runtime.InteropServices.In] short iItem);

        /// <summary>
        /// Takes a tab index and returns nothing, matching RemoveAllTabs.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030047)]
        void RemoveAllItems([System.Runtime.InteropServices.In] short iTab);

        /// <summary>
        /// Needs both indexes, as with PrivateCollectionGetItem, and returns a short.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030048)]
        short RemoveItem([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);

        /// <summary>
        /// Takes a tab index and returns a short, like RemoveLastTab.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x60030049)]
        short RemoveLastItem([System.Runtime.InteropServices.In] short iTab);

        /// <summary>
        /// Declared after all the methods, so its accessors take the final vtable slots; its DispId
        /// 0x6803004A lies outside the property run above. Moving it among the other properties
        /// would shift the slots of every member in between.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0x6803004A)]
        bbOLEDragMode OLEDragMode { [System.Runtime.InteropServices.DispId(0x6803004A)] get; [System.Runtime.InteropServices.DispId(0x6803004A)] set; }
    }

}
