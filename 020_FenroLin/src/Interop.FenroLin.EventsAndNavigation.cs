/*
 * Declares the managed view of a COM component: a tab collection interface and a tab interface, an
 * event interface for a button bar with one delegate per event, a navigation interface with its
 * own event interface, the enums these members use, and a creatable navigation class. No method
 * has a managed body. Every one is an InternalCall or extern stub, so the runtime passes each call
 * to the COM object behind the reference. Add and item on the collection return TabObject
 * references, and clsNavigationClass exposes the _clsNavigation methods directly. Calls are
 * matched to the component by GUID, DispId and, on dual interfaces, declaration order, so none of
 * these may be changed or reordered.
 */
namespace FenroLin {
    /// <summary>
    /// With no InterfaceTypeAttribute, this interface defaults to dual. Calls bind through the
    /// vtable in declaration order, and late-bound callers use the DispIds, so moving or inserting
    /// a method shifts every later slot. DefaultMemberAttribute names item, the DispId 0 member, as
    /// the default member.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Reflection.DefaultMemberAttribute("item")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("510C5746-4CF6-41CD-AE26-FDCCC70B2A60")]
    public interface _TabCollection : System.Collections.IEnumerable {
        /// <summary>
        /// The optional values are compiled into each call site. Add("X") therefore sends
        /// LargeIcons and true unless the caller overrides them. The caption is marshaled as a
        /// BSTR, and the returned interface pointer is wrapped as a TabObject.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809345)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        TabObject Add([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sCaption, [System.Runtime.InteropServices.In] bbViewType bbView = bbViewType.LargeIcons, [System.Runtime.InteropServices.In] bool bEnabled = true);
        /// <summary>
        /// Count is a method, not a property, so callers must write Count() to read it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809347)]
        int Count();
        /// <summary>
        /// Index is marshaled as a VARIANT (UnmanagedType.Struct), so the runtime type of the boxed
        /// argument sets the variant type the component receives. Any failure HRESULT from the
        /// component surfaces as a managed exception because PreserveSig is not set.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809348)]
        bool Remove([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);
        /// <summary>
        /// DispId 0 is the standard COM default-value ID. Together with DefaultMemberAttribute, it
        /// lets late-bound callers index the collection without naming item. Index is passed as a
        /// VARIANT, as in Remove.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(0)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        TabObject item([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Index);
        /// <summary>
        /// DispId -4 is the standard COM ID for the new-enumerator member. The custom marshaler
        /// wraps the COM enumerator as a managed IEnumerator. This member satisfies IEnumerable, so
        /// foreach over a _TabCollection walks the items the component yields.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        [System.Runtime.InteropServices.DispIdAttribute(-4)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=1.0.3300.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        System.Collections.IEnumerator GetEnumerator();
    }
    /// <summary>
    /// This interface is dual, like _TabCollection, so its two methods occupy vtable slots in the
    /// order shown.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Reflection.DefaultMemberAttribute("Caption")]
    [System.Runtime.InteropServices.GuidAttribute("55F5FC15-EFE2-4E8F-9685-C51EC27C1BC0")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    public interface _TabObject {
        /// <summary>
        /// Takes no arguments and returns nothing. Any error HRESULT is raised as an exception
        /// because PreserveSig is absent.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809355)]
        void RemoveAllItems();
        /// <summary>
        /// Like RemoveAllItems, this call has no parameters, and its effect is decided entirely
        /// inside the component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809356)]
        void UserRelabel();
    }
    /// <summary>
    /// Declared as a pure IDispatch interface, so calls are matched only by DispId and declaration
    /// order does not matter. The events carry iTab and, where present, iItem as 16-bit shorts. The
    /// delegates below mirror these methods one to one.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("FF6D269A-1A9F-46DB-B898-FC07BA77C639")]
    public interface __ButtnBar {
        /// <summary>
        /// PreserveSig on these event methods keeps the HRESULT from being turned into an
        /// exception, as the dispatch signatures expect. The DispId, not the method name, is what
        /// the component fires.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void Click([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
        /// <summary>
        /// Takes the same two index arguments as Click but has a separate DispId, so handlers must
        /// be attached to this member specifically.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void ItemRenamed([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
        /// <summary>
        /// Carries only the tab and item indexes, with no button or coordinate data, unlike
        /// MouseMove.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void MouseOver([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
        /// <summary>
        /// Button, Shift, X and Y are in/out, so a value a handler writes back is returned to the
        /// component when the call completes. X and Y are single-precision floats, not integers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void MouseMove([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Button, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Shift, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float X, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float Y);
        /// <summary>
        /// The DispId is 13 even though the method sits between 4 and 5. Dispatch goes by the
        /// number, so this value must stay 13 regardless of position.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        void MouseDown([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Button, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Shift, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float X, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float Y);
        /// <summary>
        /// Data is a by-reference VBRUN.DataObject interface pointer, and Effect is in/out, so a
        /// handler can replace both. Button, Shift, X and Y are input only here, unlike in the
        /// mouse events.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void OLEDragDrop([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBRUN.DataObject Data, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int Effect, [System.Runtime.InteropServices.In] short Button, [System.Runtime.InteropServices.In] short Shift, [System.Runtime.InteropServices.In] float X, [System.Runtime.InteropServices.In] float Y);
        /// <summary>
        /// Has the same parameters as OLEDragDrop plus State, a short passed in by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void OLEDragOver([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBRUN.DataObject Data, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int Effect, [System.Runtime.InteropServices.In] short Button, [System.Runtime.InteropServices.In] short Shift, [System.Runtime.InteropServices.In] float X, [System.Runtime.InteropServices.In] float Y, [System.Runtime.InteropServices.In] short State);
        /// <summary>
        /// Both Data and AllowedEffects are in/out, so a handler can supply the drag data object
        /// and the effects value the component reads back.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void OLEStartDrag([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBRUN.DataObject Data, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int AllowedEffects);
        /// <summary>
        /// Effect is in/out, matching the other drag events, so any value a handler writes is
        /// returned to the component.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        void OLECompleteDrag([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int Effect);
        /// <summary>
        /// Has the same two-index shape as Click, but dispatched under DispId 9.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        void RightClick([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
        /// <summary>
        /// Carries only the tab index, with no item argument.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        void ScrollUp([System.Runtime.InteropServices.In] short iTab);
        /// <summary>
        /// Takes only iTab, like ScrollUp, but is bound to DispId 11.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        void ScrollDown([System.Runtime.InteropServices.In] short iTab);
        /// <summary>
        /// The last event, DispId 12, which passes only the tab index.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        void TabRenamed([System.Runtime.InteropServices.In] short iTab);
    }
    /// <summary>
    /// Marked not visible to COM, so only managed code uses this delegate type. Its parameter list
    /// matches __ButtnBar.Click exactly, and a mismatch would break argument passing between the
    /// event and the handler.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_ClickEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
    /// <summary>
    /// Matches ItemRenamed's two short indexes.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_ItemRenamedEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
    /// <summary>
    /// Keeps the same ref and In/Out markings as __ButtnBar.MouseDown, so values a handler assigns
    /// flow back through the event call.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_MouseDownEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Button, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Shift, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float X, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float Y);
    /// <summary>
    /// Matches MouseMove parameter for parameter, including the four in/out refs.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_MouseMoveEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Button, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref short Shift, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float X, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref float Y);
    /// <summary>
    /// Matches MouseOver.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_MouseOverEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
    /// <summary>
    /// Effect stays a ref int, as on OLECompleteDrag.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_OLECompleteDragEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int Effect);
    /// <summary>
    /// Keeps the MarshalAs Interface marking on Data, so the DataObject reference crosses as an
    /// interface pointer, exactly as in the event method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_OLEDragDropEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBRUN.DataObject Data, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int Effect, [System.Runtime.InteropServices.In] short Button, [System.Runtime.InteropServices.In] short Shift, [System.Runtime.InteropServices.In] float X, [System.Runtime.InteropServices.In] float Y);
    /// <summary>
    /// Identical to the OLEDragDrop delegate plus the trailing State short.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_OLEDragOverEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBRUN.DataObject Data, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int Effect, [System.Runtime.InteropServices.In] short Button, [System.Runtime.InteropServices.In] short Shift, [System.Runtime.InteropServices.In] float X, [System.Runtime.InteropServices.In] float Y, [System.Runtime.InteropServices.In] short State);
    /// <summary>
    /// Matches OLEStartDrag, with Data and AllowedEffects both by reference.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_OLEStartDragEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] ref VBRUN.DataObject Data, [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.Out] ref int AllowedEffects);
    /// <summary>
    /// Matches RightClick.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_RightClickEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
    /// <summary>
    /// Takes one short, matching ScrollDown.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_ScrollDownEventHandler([System.Runtime.InteropServices.In] short iTab);
    /// <summary>
    /// Takes one short, matching ScrollUp.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_ScrollUpEventHandler([System.Runtime.InteropServices.In] short iTab);
    /// <summary>
    /// Takes one short, matching TabRenamed.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __ButtnBar_TabRenamedEventHandler([System.Runtime.InteropServices.In] short iTab);
    /// <summary>
    /// An IDispatch-only source interface for the navigation class, as named in
    /// clsNavigationClass's ComSourceInterfacesAttribute. Its single event is hidden in the type
    /// library but still dispatched by DispId 1.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("565CF06C-C236-4483-8979-E4F15F53FE93")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface __clsNavigation {
        /// <summary>
        /// PreserveSig keeps the raw HRESULT. The two shorts use the same iTab and iItem shape as
        /// the button bar events.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        [System.Runtime.InteropServices.TypeLibFuncAttribute(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void ChangePosition([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
    }
    /// <summary>
    /// Not visible to COM. The signature must stay identical to __clsNavigation.ChangePosition.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void __clsNavigation_ChangePositionEventHandler([System.Runtime.InteropServices.In] short iTab, [System.Runtime.InteropServices.In] short iItem);
    /// <summary>
    /// This interface is dual, so the four methods bind by vtable order as well as DispId.
    /// DefaultMemberAttribute names CurrentPosition, which is not declared among these methods.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("D5144A32-8C7C-491D-A3AA-05CFE4445A05")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden | System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FNonExtensible | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Reflection.DefaultMemberAttribute("CurrentPosition")]
    public interface _clsNavigation {
        /// <summary>
        /// Both separators are BSTR strings with defaults of ";" and ",". Omitting either argument
        /// sends those literal values, and the component builds the returned string from them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string GetHistoryList([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sItemSeparator = ";", [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sHistorySeparator = ",");
        /// <summary>
        /// iSteps is a 16-bit short defaulting to 1, so GoBack() and GoBack(1) send the same call.
        /// Error HRESULTs become exceptions.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        void GoBack([System.Runtime.InteropServices.In] short iSteps = 1);
        /// <summary>
        /// Mirrors GoBack, with the same short parameter and default of 1, under the next DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        void GoForward([System.Runtime.InteropServices.In] short iSteps = 1);
        /// <summary>
        /// Takes nothing and returns nothing, so the only way to tell that the call failed is
        /// through an exception.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        void Clear();
    }
    /// <summary>
    /// The GUID identifies this enum in the type library. The values are not contiguous, so casts
    /// from other integers do not map onto a range.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("16B0F9A4-BDB3-4D57-AA5A-D1A0A6DCD5C9")]
    public enum bbErrors : int {
        /// <summary>
        /// Values are 1000, 1080, 1090 and 1100. Code that compares error numbers must use these
        /// exact values, not offsets from bbeFirst.
        /// </summary>
        bbeFirst = 1000,
        bbeInvalidTab = 1080,
        bbeInvalidItem = 1090,
        bbeOLEDragBadArgs = 1100,
    }
    /// <summary>
    /// A two-value enum: 0 for manual and 1 for automatic.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("27BC169F-BDFD-40FB-ADF9-64C24F6BAF38")]
    public enum bbOLEDragMode : int {
        /// <summary>
        /// Zero is this enum's default value, so an unset field of this type reads as
        /// bbOLEDragManual.
        /// </summary>
        bbOLEDragManual = 0,
        bbOLEDragAutomatic = 1,
    }
    /// <summary>
    /// Not marked with FlagsAttribute, although TabsItems (3) equals TabsOnly (1) OR ItemsOnly (2).
    /// A bit test such as (mode &amp; ItemsOnly) != 0 is therefore true for both ItemsOnly and
    /// TabsItems.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("5EBCF4E2-A3FE-42E4-A83C-84A9C325362B")]
    public enum bbOLEDropMode : int {
        /// <summary>
        /// Zero is the default value, so an uninitialized bbOLEDropMode is None.
        /// </summary>
        None = 0,
        TabsOnly = 1,
        ItemsOnly = 2,
        /// <summary>
        /// The value 3 is 1 | 2, so it is the one member where both the TabsOnly and ItemsOnly bits
        /// are set.
        /// </summary>
        TabsItems = 3,
    }
    /// <summary>
    /// Supplies the bbView parameter of _TabCollection.Add, whose default is LargeIcons.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("72D1678F-1F51-4023-A95D-127459E142BA")]
    public enum bbViewType : int {
        /// <summary>
        /// Zero is both the enum default and the Add default, so omitting bbView and passing
        /// default(bbViewType) send the same value.
        /// </summary>
        LargeIcons = 0,
        SmallIcons = 1,
        Office2000 = 2,
    }
    /// <summary>
    /// ComImport with a GUID lets new clsNavigationClass() create the COM object by that class ID.
    /// ClassInterfaceType.None means no class interface is generated, so members are reached
    /// through the listed interfaces. ComSourceInterfacesAttribute takes a null-separated list
    /// ending in a double null; here it names __clsNavigation as the only source of events.
    /// </summary>
    [System.Runtime.InteropServices.ComImport]
    [System.Runtime.InteropServices.GuidAttribute("3625B3AC-1C3D-11D3-B419-D18342690B96")]
    [System.Reflection.DefaultMemberAttribute("CurrentPosition")]
    [System.Runtime.InteropServices.ComSourceInterfacesAttribute("FenroLin.__clsNavigation\0\0")]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class clsNavigationClass : _clsNavigation, clsNavigation, __clsNavigation_Event {
        /// <summary>
        /// The extern method has no managed body. The runtime routes the call to the COM object
        /// through the DispId and the interface it implements. The separator defaults match those
        /// on _clsNavigation.GetHistoryList.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809349)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)]
        public virtual extern string GetHistoryList([System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sItemSeparator = ";", [System.Runtime.InteropServices.In] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string sHistorySeparator = ",");
        /// <summary>
        /// Implements _clsNavigation.GoBack with the same DispId and default. Because it is
        /// virtual, calls through the class or through the interface reach the same COM method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809350)]
        public virtual extern void GoBack([System.Runtime.InteropServices.In] short iSteps = 1);
        /// <summary>
        /// Same shape as GoBack, with DispId 1610809351 and a default of 1 step.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809351)]
        public virtual extern void GoForward([System.Runtime.InteropServices.In] short iSteps = 1);
        /// <summary>
        /// Completes the _clsNavigation members on the class. All four must keep their DispIds in
        /// step with the interface for late-bound calls to reach the right method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1610809352)]
        public virtual extern void Clear();
    }
}
