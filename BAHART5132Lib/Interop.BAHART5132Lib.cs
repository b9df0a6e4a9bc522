/*
 * Declares the managed view of a COM ActiveX control: a dispatch interface with many properties
 * and two methods, a creatable class whose members all go to the COM object, and a source
 * interface through which the control raises five events. Every property read or write becomes an
 * IDispatch call keyed by the DispId in its attribute, so the numbers, not the names or the
 * declaration order, must stay in step between interface and class. To subscribe to an event, the
 * runtime goes through an event provider that finds the control's connection point, advises one
 * sink object per handler and keeps each cookie so that handler can later be unadvised. When the
 * last handler is removed, or the provider is disposed, the connection point is released, and the
 * next subscription looks it up again.
 */
namespace BAHART5132Lib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using System.Collections;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    
    /// <summary>
    /// Pure dispatch interface. With InterfaceIsIDispatch, every member is reached through
    /// IDispatch::Invoke using its DispId, never through a vtable slot. Members can therefore be
    /// reordered here without effect, but a changed DispId would reach a different member of the
    /// control. DefaultMember names _Caption, whose DispId 0 is the COM default-value slot. FHidden
    /// keeps the interface out of type browsers, and callers normally reach it through Bahart5132
    /// or Bahart5132Class.
    /// </summary>
    [ComImport()]
    [DefaultMember("_Caption")]
    [Guid("07599EC1-CE30-11D1-AFB8-000000000000")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
    public interface _DBahart5132
    {
        /// <summary>
        /// DispId 75 is the highest number used in this interface. The int it returns is not named
        /// by any constant or enum in this file, so its meaning has to be checked against the
        /// control itself.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(75)]
        int ShowDialog();
        
        /// <summary>
        /// -552 is the standard automation DispId for an About box, so a container that looks for
        /// that stock member finds it whatever its name. It takes no arguments and returns nothing.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(-552)]
        void AboutBox();
        
        /// <summary>
        /// -518 is the standard automation DispId for a caption. Caption and _Caption are both
        /// strings but sit under different DispIds, so whether they share one value is up to the
        /// control; nothing in this file links them.
        /// </summary>
        [DispId(-518)]
        string Caption
        {
            // The getter and setter carry the same DispId. COM tells them apart by the invoke kind
            // (property get or property put), not by a separate ID, and the same holds for every
            // property below.
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(-518)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(-518)]
            set;
        }
        
        /// <summary>
        /// DispId 0 is the member COM uses when a control reference is asked for its value without
        /// naming a member. DefaultMember("_Caption") on the interface and the class points managed
        /// late binding at the same property.
        /// </summary>
        [DispId(0)]
        string _Caption
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(0)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(0)]
            set;
        }
        
        /// <summary>
        /// The consecutively numbered properties start here at DispId 1 and run without gaps up to
        /// 60. Each one has both a getter and a setter. Whether a write is accepted is decided
        /// inside the control, not by this declaration.
        /// </summary>
        [DispId(1)]
        short cComPort
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(1)]
            set;
        }
        
        /// <summary>
        /// short crosses COM as a 16-bit signed integer, so the declaration allows -32768 to 32767.
        /// No narrower range is checked on this side; for example, assigning -1 compiles and is
        /// sent unchanged.
        /// </summary>
        [DispId(2)]
        short cComError
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(2)]
            set;
        }
        
        /// <summary>
        /// A plain 16-bit value like the other c-prefixed properties. No enum in this file is typed
        /// for it, so any short can be written.
        /// </summary>
        [DispId(3)]
        short cAddrMode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(3)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(3)]
            set;
        }
        
        /// <summary>
        /// Reading this property is a separate Invoke each time. A value read here and a later Busy
        /// event argument are not tied together by anything in this file.
        /// </summary>
        [DispId(4)]
        short cBusy
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(4)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(4)]
            set;
        }
        
        /// <summary>
        /// ComResultEnum declares RD_AVAILABLE as 1, but the property itself is typed short.
        /// Comparing the two takes a cast, for example (short)ComResultEnum.RD_AVAILABLE, which
        /// gives 1.
        /// </summary>
        [DispId(5)]
        short cComResult
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(5)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(5)]
            set;
        }
        
        [DispId(6)]
        short cComState
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(6)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(6)]
            set;
        }
        
        [DispId(7)]
        short cDbFlags
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(7)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(7)]
            set;
        }
        
        /// <summary>
        /// An ordinary read-write short under DispId 8. A write is just a property put to the
        /// control, and any effect it has happens inside the control, not in this file.
        /// </summary>
        [DispId(8)]
        short cDoCommand
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(8)]
            set;
        }
        
        [DispId(9)]
        short cNoPreambles
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(9)]
            set;
        }
        
        [DispId(10)]
        short cPollAddress
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(10)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(10)]
            set;
        }
        
        [DispId(11)]
        short cRcvLen
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(11)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(11)]
            set;
        }
        
        [DispId(12)]
        short cResponse1
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(12)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(12)]
            set;
        }
        
        [DispId(13)]
        short cResponse2
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(13)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(13)]
            set;
        }
        
        /// <summary>
        /// The p00 group mixes widths: this one is short, while p00DeviceNumber right after it is
        /// int. Values must be stored in the matching C# type.
        /// </summary>
        [DispId(14)]
        short p00DeviceID
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(14)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(14)]
            set;
        }
        
        /// <summary>
        /// Unlike its short neighbours, this property is a 32-bit int, so a value such as 100000,
        /// which does not fit in a short, can be read and written here without truncation.
        /// </summary>
        [DispId(15)]
        int p00DeviceNumber
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(15)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(15)]
            set;
        }
        
        [DispId(16)]
        short p00HardwRev
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(16)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(16)]
            set;
        }
        
        [DispId(17)]
        short p00SoftwRev
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(17)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(17)]
            set;
        }
        
        [DispId(18)]
        short p00VendorID
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(18)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(18)]
            set;
        }
        
        /// <summary>
        /// float crosses COM as a 32-bit single, which keeps about seven significant digits. For
        /// example, 123456.789 is stored as the nearest float, 123456.7890625, so exact decimal
        /// round trips are not guaranteed.
        /// </summary>
        [DispId(19)]
        float p01Pv
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(19)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(19)]
            set;
        }
        
        [DispId(20)]
        short p01PvUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(20)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(20)]
            set;
        }
        
        /// <summary>
        /// DispId 21 sits among the p01 and p02 properties in declaration order. Only the DispId
        /// matters for dispatch, so it needs no particular place in the list. ActionEnum declares
        /// one value, 12, which needs a cast to short before it can be stored in a short property.
        /// </summary>
        [DispId(21)]
        short cAction
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(21)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(21)]
            set;
        }
        
        /// <summary>
        /// A single-precision value like p01Pv. Reading p02Current and then p02Percent takes two
        /// separate calls, so the pair is not read as one snapshot.
        /// </summary>
        [DispId(22)]
        float p02Current
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(22)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(22)]
            set;
        }
        
        [DispId(23)]
        float p02Percent
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(23)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(23)]
            set;
        }
        
        /// <summary>
        /// Each of the four p03 values pairs with a short unit property and, under different
        /// DispIds (54, 55, 56 and 63), a string unit property. Nothing here keeps the numeric and
        /// string units consistent.
        /// </summary>
        [DispId(24)]
        float p03Pv1
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(24)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(24)]
            set;
        }
        
        [DispId(25)]
        short p03Pv1Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(25)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(25)]
            set;
        }
        
        [DispId(26)]
        float p03Pv2
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(26)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(26)]
            set;
        }
        
        [DispId(27)]
        short p03Pv2Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(27)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(27)]
            set;
        }
        
        [DispId(28)]
        float p03Pv3
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(28)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(28)]
            set;
        }
        
        [DispId(29)]
        short p03Pv3Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(29)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(29)]
            set;
        }
        
        [DispId(30)]
        float p03Pv4
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(30)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(30)]
            set;
        }
        
        [DispId(31)]
        short p03Pv4Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(31)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(31)]
            set;
        }
        
        /// <summary>
        /// Strings cross COM as BSTRs. No length limit is declared on this side; any limit is
        /// enforced, or not, by the control.
        /// </summary>
        [DispId(32)]
        string p12Message
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(32)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(32)]
            set;
        }
        
        /// <summary>
        /// Day, month and year are three separate shorts under DispIds 33 to 35. A caller building
        /// a date makes three Invoke calls and must validate the combination itself, because
        /// nothing here checks, for example, a day of 31 against month 2.
        /// </summary>
        [DispId(33)]
        short p13DateDay
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(33)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(33)]
            set;
        }
        
        [DispId(34)]
        short p13DateMonth
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(34)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(34)]
            set;
        }
        
        [DispId(35)]
        short p13DateYear
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(35)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(35)]
            set;
        }
        
        /// <summary>
        /// Another read-write string. Writing it sends the whole C# string as one BSTR, and reading
        /// it returns a new string each time.
        /// </summary>
        [DispId(36)]
        string p13Descriptor
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(36)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(36)]
            set;
        }
        
        [DispId(37)]
        string p13TagName
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(37)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(37)]
            set;
        }
        
        /// <summary>
        /// The lower and upper limits (DispIds 38 and 42) are independent floats, and no ordering
        /// between them is enforced here; a caller can write a lower limit above the upper one.
        /// </summary>
        [DispId(38)]
        float p14LoSensLimit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(38)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(38)]
            set;
        }
        
        [DispId(39)]
        float p14MinSpan
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(39)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(39)]
            set;
        }
        
        [DispId(40)]
        short p14SensLimUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(40)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(40)]
            set;
        }
        
        /// <summary>
        /// A 32-bit int in a group of floats and shorts, so values above 32767 fit. For example,
        /// 1234567 is stored as is.
        /// </summary>
        [DispId(41)]
        int p14SensSerNum
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(41)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(41)]
            set;
        }
        
        [DispId(42)]
        float p14UpSensLimit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(42)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(42)]
            set;
        }
        
        [DispId(43)]
        short p15AlmSelCode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(43)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(43)]
            set;
        }
        
        [DispId(44)]
        float p15Damping
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(44)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(44)]
            set;
        }
        
        [DispId(45)]
        short p15LabDistCode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(45)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(45)]
            set;
        }
        
        /// <summary>
        /// The lower and upper range values (46 and 48) are written by separate property puts.
        /// Between the two writes, the control briefly holds one new value and one old one.
        /// </summary>
        [DispId(46)]
        float p15LoRange
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(46)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(46)]
            set;
        }
        
        [DispId(47)]
        short p15RangeUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(47)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(47)]
            set;
        }
        
        [DispId(48)]
        float p15UpRange
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(48)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(48)]
            set;
        }
        
        [DispId(49)]
        short p15XferFuncCode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(49)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(49)]
            set;
        }
        
        /// <summary>
        /// DispId 50 sits in the middle of the p15 block. Its position in the source has no effect
        /// on dispatch.
        /// </summary>
        [DispId(50)]
        short cNoRetries
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(50)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(50)]
            set;
        }
        
        [DispId(51)]
        short p15WriteProtCode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(51)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(51)]
            set;
        }
        
        /// <summary>
        /// Start of the string companions (DispIds 52 to 58, plus 63) to the numeric properties
        /// above. Each is its own member of the control, not a view computed on this side.
        /// </summary>
        [DispId(52)]
        string p00sVendor
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(52)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(52)]
            set;
        }
        
        [DispId(53)]
        string p01sPvUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(53)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(53)]
            set;
        }
        
        [DispId(54)]
        string p03sPv1Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(54)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(54)]
            set;
        }
        
        [DispId(55)]
        string p03sPv2Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(55)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(55)]
            set;
        }
        
        [DispId(56)]
        string p03sPv3Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(56)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(56)]
            set;
        }
        
        [DispId(57)]
        string p14sSensLimUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(57)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(57)]
            set;
        }
        
        [DispId(58)]
        string p15sRangeUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(58)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(58)]
            set;
        }
        
        /// <summary>
        /// A 16-bit value. If the control treats it as a set of bit flags, combining them with | on
        /// shorts produces an int in C#, which has to be cast back to short before assignment.
        /// </summary>
        [DispId(59)]
        short p00HartFlags
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(59)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(59)]
            set;
        }
        
        [DispId(60)]
        short p00DevRev
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(60)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(60)]
            set;
        }
        
        /// <summary>
        /// From here on, the declaration order no longer follows the DispIds. 67 to 74 are
        /// interleaved with 61 to 66. This is harmless for a dispatch interface, but a new member
        /// must use an unused ID, not the next one in line.
        /// </summary>
        [DispId(67)]
        float xFloat
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(67)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(67)]
            set;
        }
        
        /// <summary>
        /// short, so 16 bits regardless of the name. Any narrower limit lies in the control.
        /// </summary>
        [DispId(68)]
        short xInt16
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(68)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(68)]
            set;
        }
        
        /// <summary>
        /// The C# type is int, which allows the full 32-bit range. Any narrower limit lies in the
        /// control, not in this declaration.
        /// </summary>
        [DispId(69)]
        int xInt24
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(69)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(69)]
            set;
        }
        
        /// <summary>
        /// Declared as short even though the name differs. Values from -32768 to 32767 can be
        /// written, and nothing here restricts them further.
        /// </summary>
        [DispId(70)]
        short xInt8
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(70)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(70)]
            set;
        }
        
        /// <summary>
        /// A full 32-bit int, the same C# type as xInt24. Only the DispId (71 versus 69) tells the
        /// two apart to the control.
        /// </summary>
        [DispId(71)]
        int xInt32
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(71)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(71)]
            set;
        }
        
        /// <summary>
        /// Its companion xPackedASCIILen is a separate property under DispId 64. Reading or writing
        /// one does not touch the other on this side.
        /// </summary>
        [DispId(72)]
        string xPackedASCII
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(72)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(72)]
            set;
        }
        
        /// <summary>
        /// DispIds 61 and 62 appear after 72 in the source. The control receives them by number, so
        /// the order here has no effect.
        /// </summary>
        [DispId(61)]
        short xReqLen
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(61)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(61)]
            set;
        }
        
        [DispId(62)]
        short xOffset
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(62)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(62)]
            set;
        }
        
        /// <summary>
        /// A plain string under DispId 73. Its length companion xStringLen (65) is a separate
        /// short, and no relation between them is enforced in this file.
        /// </summary>
        [DispId(73)]
        string xString
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(73)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(73)]
            set;
        }
        
        /// <summary>
        /// DispId 63 completes the set of string units for the four p03 values, even though it is
        /// declared far from the other three (54 to 56).
        /// </summary>
        [DispId(63)]
        string p03sPv4Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(63)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(63)]
            set;
        }
        
        /// <summary>
        /// A short length kept apart from the string it is named after. Values up to 32767 can be
        /// stored, and no check against xPackedASCII is made here.
        /// </summary>
        [DispId(64)]
        short xPackedASCIILen
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(64)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(64)]
            set;
        }
        
        /// <summary>
        /// A 16-bit value read and written by its own Invoke, independent of xString.
        /// </summary>
        [DispId(65)]
        short xStringLen
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(65)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(65)]
            set;
        }
        
        [DispId(74)]
        string xUnitString
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(74)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(74)]
            set;
        }
        
        /// <summary>
        /// DispId 66. The events interface separately declares a FrameAlystEnd event, and nothing
        /// in this file connects writes to this property with that event.
        /// </summary>
        [DispId(66)]
        short cFrameAlyst
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(66)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(66)]
            set;
        }
    }
    
    /// <summary>
    /// Creatable COM class (FCanCreate) flagged as a control (FControl). Because of ComImport and
    /// its Guid, constructing it asks COM to create the object registered under that class ID, and
    /// every extern member below has no managed body. ClassInterface None means no extra class
    /// interface is generated, so members are reached through the interfaces it lists.
    /// ComSourceInterfaces names the events interface in a null-separated list that ends with a
    /// double null.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    [ComImport()]
    [Guid("8ACE2E13-CE2E-11D1-AFB8-000000000000")]
    [DefaultMember("_Caption")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("BAHART5132Lib._DBahart5132Events\0\0")]
    public class Bahart5132Class : _DBahart5132, Bahart5132, _DBahart5132Events_Event
    {
        /// <summary>
        /// virtual extern with InternalCall means the runtime supplies the call into the COM object
        /// instead of a method body. Keep the same DispId as on _DBahart5132 so both declarations
        /// describe one member of the control.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(75)]
        public virtual extern int ShowDialog();

        // method AboutBox
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(-552)]
        public virtual extern void AboutBox();

        /// <summary>
        /// The class repeats every property of _DBahart5132 with the same DispId and type. A new
        /// member needs matching declarations in both places, or the class will not satisfy the
        /// interface.
        /// </summary>
        [DispId(-518)]
        public virtual extern string Caption
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(-518)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(-518)]
            set;
        }

        /// <summary>
        /// Default member of the class as well, through DefaultMember("_Caption"). Indexer-style or
        /// default access through reflection resolves to this property.
        /// </summary>
        [DispId(0)]
        public virtual extern string _Caption
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(0)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(0)]
            set;
        }

        /// <summary>
        /// Extern accessors have no field behind them. Every get is a fresh call to the control, so
        /// a value read twice can differ if the control changed it in between.
        /// </summary>
        [DispId(1)]
        public virtual extern short cComPort
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(1)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(1)]
            set;
        }

        [DispId(2)]
        public virtual extern short cComError
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(2)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(2)]
            set;
        }

        [DispId(3)]
        public virtual extern short cAddrMode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(3)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(3)]
            set;
        }

        [DispId(4)]
        public virtual extern short cBusy
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(4)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(4)]
            set;
        }

        [DispId(5)]
        public virtual extern short cComResult
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(5)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(5)]
            set;
        }

        [DispId(6)]
        public virtual extern short cComState
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(6)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(6)]
            set;
        }

        [DispId(7)]
        public virtual extern short cDbFlags
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(7)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(7)]
            set;
        }

        [DispId(8)]
        public virtual extern short cDoCommand
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(8)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(8)]
            set;
        }

        [DispId(9)]
        public virtual extern short cNoPreambles
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(9)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(9)]
            set;
        }

        [DispId(10)]
        public virtual extern short cPollAddress
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(10)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(10)]
            set;
        }

        [DispId(11)]
        public virtual extern short cRcvLen
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(11)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(11)]
            set;
        }

        [DispId(12)]
        public virtual extern short cResponse1
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(12)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(12)]
            set;
        }

        [DispId(13)]
        public virtual extern short cResponse2
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(13)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(13)]
            set;
        }

        [DispId(14)]
        public virtual extern short p00DeviceID
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(14)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(14)]
            set;
        }

        /// <summary>
        /// Matches the int declared in the interface. Changing it to short here alone would break
        /// the interface implementation and would not compile.
        /// </summary>
        [DispId(15)]
        public virtual extern int p00DeviceNumber
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(15)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(15)]
            set;
        }

        [DispId(16)]
        public virtual extern short p00HardwRev
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(16)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(16)]
            set;
        }

        [DispId(17)]
        public virtual extern short p00SoftwRev
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(17)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(17)]
            set;
        }

        [DispId(18)]
        public virtual extern short p00VendorID
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(18)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(18)]
            set;
        }

        /// <summary>
        /// The float type must match the interface. Single precision applies on reads too, so a
        /// value set and read back equals the nearest float, not the decimal written.
        /// </summary>
        [DispId(19)]
        public virtual extern float p01Pv
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(19)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(19)]
            set;
        }

        [DispId(20)]
        public virtual extern short p01PvUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(20)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(20)]
            set;
        }

        /// <summary>
        /// Same DispId 21 as in the interface. Writing it is a property put to the control, like
        /// any other setter in this class.
        /// </summary>
        [DispId(21)]
        public virtual extern short cAction
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(21)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(21)]
            set;
        }

        [DispId(22)]
        public virtual extern float p02Current
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(22)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(22)]
            set;
        }

        [DispId(23)]
        public virtual extern float p02Percent
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(23)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(23)]
            set;
        }

        [DispId(24)]
        public virtual extern float p03Pv1
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(24)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(24)]
            set;
        }

        [DispId(25)]
        public virtual extern short p03Pv1Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(25)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(25)]
            set;
        }

        [DispId(26)]
        public virtual extern float p03Pv2
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(26)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(26)]
            set;
        }

        [DispId(27)]
        public virtual extern short p03Pv2Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(27)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(27)]
            set;
        }

        [DispId(28)]
        public virtual extern float p03Pv3
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(28)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(28)]
            set;
        }

        [DispId(29)]
        public virtual extern short p03Pv3Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(29)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(29)]
            set;
        }

        [DispId(30)]
        public virtual extern float p03Pv4
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(30)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(30)]
            set;
        }

        [DispId(31)]
        public virtual extern short p03Pv4Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(31)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(31)]
            set;
        }

        /// <summary>
        /// String properties in the class have no managed storage. Each read returns what the
        /// control hands back at that moment.
        /// </summary>
        [DispId(32)]
        public virtual extern string p12Message
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(32)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(32)]
            set;
        }

        [DispId(33)]
        public virtual extern short p13DateDay
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(33)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(33)]
            set;
        }

        [DispId(34)]
        public virtual extern short p13DateMonth
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(34)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(34)]
            set;
        }

        [DispId(35)]
        public virtual extern short p13DateYear
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(35)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(35)]
            set;
        }

        [DispId(36)]
        public virtual extern string p13Descriptor
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(36)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(36)]
            set;
        }

        [DispId(37)]
        public virtual extern string p13TagName
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(37)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(37)]
            set;
        }

        [DispId(38)]
        public virtual extern float p14LoSensLimit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(38)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(38)]
            set;
        }

        [DispId(39)]
        public virtual extern float p14MinSpan
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(39)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(39)]
            set;
        }

        [DispId(40)]
        public virtual extern short p14SensLimUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(40)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(40)]
            set;
        }

        /// <summary>
        /// A 32-bit int, as in the interface. Values above 32767 pass through unchanged.
        /// </summary>
        [DispId(41)]
        public virtual extern int p14SensSerNum
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(41)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(41)]
            set;
        }

        [DispId(42)]
        public virtual extern float p14UpSensLimit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(42)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(42)]
            set;
        }

        [DispId(43)]
        public virtual extern short p15AlmSelCode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(43)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(43)]
            set;
        }

        [DispId(44)]
        public virtual extern float p15Damping
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(44)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(44)]
            set;
        }

        [DispId(45)]
        public virtual extern short p15LabDistCode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(45)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(45)]
            set;
        }

        [DispId(46)]
        public virtual extern float p15LoRange
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(46)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(46)]
            set;
        }

        [DispId(47)]
        public virtual extern short p15RangeUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(47)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(47)]
            set;
        }

        [DispId(48)]
        public virtual extern float p15UpRange
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(48)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(48)]
            set;
        }

        [DispId(49)]
        public virtual extern short p15XferFuncCode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(49)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(49)]
            set;
        }

        [DispId(50)]
        public virtual extern short cNoRetries
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(50)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(50)]
            set;
        }

        [DispId(51)]
        public virtual extern short p15WriteProtCode
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(51)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(51)]
            set;
        }

        [DispId(52)]
        public virtual extern string p00sVendor
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(52)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(52)]
            set;
        }

        [DispId(53)]
        public virtual extern string p01sPvUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(53)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(53)]
            set;
        }

        [DispId(54)]
        public virtual extern string p03sPv1Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(54)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(54)]
            set;
        }

        [DispId(55)]
        public virtual extern string p03sPv2Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(55)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(55)]
            set;
        }

        [DispId(56)]
        public virtual extern string p03sPv3Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(56)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(56)]
            set;
        }

        [DispId(57)]
        public virtual extern string p14sSensLimUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(57)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(57)]
            set;
        }

        [DispId(58)]
        public virtual extern string p15sRangeUnit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(58)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(58)]
            set;
        }

        [DispId(59)]
        public virtual extern short p00HartFlags
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(59)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(59)]
            set;
        }

        [DispId(60)]
        public virtual extern short p00DevRev
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(60)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(60)]
            set;
        }

        /// <summary>
        /// DispId 67 again appears before 61 to 66, mirroring the interface. Dispatch by ID makes
        /// the order irrelevant.
        /// </summary>
        [DispId(67)]
        public virtual extern float xFloat
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(67)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(67)]
            set;
        }

        [DispId(68)]
        public virtual extern short xInt16
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(68)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(68)]
            set;
        }

        /// <summary>
        /// int in both declarations. No 24-bit bound is applied in this file.
        /// </summary>
        [DispId(69)]
        public virtual extern int xInt24
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(69)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(69)]
            set;
        }

        [DispId(70)]
        public virtual extern short xInt8
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(70)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(70)]
            set;
        }

        [DispId(71)]
        public virtual extern int xInt32
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(71)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(71)]
            set;
        }

        [DispId(72)]
        public virtual extern string xPackedASCII
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(72)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(72)]
            set;
        }

        /// <summary>
        /// DispId 61 matches the interface. If either declaration changes, both must change
        /// together.
        /// </summary>
        [DispId(61)]
        public virtual extern short xReqLen
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(61)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(61)]
            set;
        }

        [DispId(62)]
        public virtual extern short xOffset
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(62)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(62)]
            set;
        }

        /// <summary>
        /// An extern string like the others. Reads and writes go straight to the control under
        /// DispId 73.
        /// </summary>
        [DispId(73)]
        public virtual extern string xString
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(73)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(73)]
            set;
        }

        [DispId(63)]
        public virtual extern string p03sPv4Unit
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(63)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(63)]
            set;
        }

        [DispId(64)]
        public virtual extern short xPackedASCIILen
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(64)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(64)]
            set;
        }

        [DispId(65)]
        public virtual extern short xStringLen
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(65)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(65)]
            set;
        }

        [DispId(74)]
        public virtual extern string xUnitString
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(74)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(74)]
            set;
        }

        /// <summary>
        /// The last property in the class, DispId 66, matching the interface.
        /// </summary>
        [DispId(66)]
        public virtual extern short cFrameAlyst
        {
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(66)]
            get;
            [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
            [DispId(66)]
            set;
        }

        /// <summary>
        /// The five extern events come from _DBahart5132Events_Event. Adding a handler goes through
        /// the runtime to _DBahart5132Events_EventProvider, named by ComEventInterface, which
        /// advises a sink on the control's connection point. The handler then runs when the control
        /// calls xPropertyChanged on that sink.
        /// </summary>
        public virtual extern event _DBahart5132Events_xPropertyChangedEventHandler xPropertyChanged;

        /// <summary>
        /// Handlers get three shorts by reference. A value a handler assigns is written through the
        /// sink's ref parameter, so it goes back out of the control's call instead of staying
        /// local.
        /// </summary>
        public virtual extern event _DBahart5132Events_ResultEventHandler Result;

        /// <summary>
        /// One short is passed by reference. Each handler added gets its own sink and connection,
        /// so with two handlers the control makes two separate calls.
        /// </summary>
        public virtual extern event _DBahart5132Events_BusyEventHandler Busy;

        /// <summary>
        /// No arguments, so a handler cannot tell from the call which control instance raised it.
        /// </summary>
        public virtual extern event _DBahart5132Events_FrameAlystEndEventHandler FrameAlystEnd;

        /// <summary>
        /// The WhatEvent value is passed by reference. No enum in this file names its values.
        /// </summary>
        public virtual extern event _DBahart5132Events_NotifyEventHandler Notify;
    }
    
    /// <summary>
    /// Coclass interface. It shares the Guid of _DBahart5132, and CoClass lets C# code write new
    /// Bahart5132(), which the compiler turns into creating Bahart5132Class. It adds no members; it
    /// joins the property interface with the event interface so one reference exposes both.
    /// </summary>
    [ComImport()]
    [Guid("07599EC1-CE30-11D1-AFB8-000000000000")]
    [CoClass(typeof(Bahart5132Class))]
    public interface Bahart5132 : _DBahart5132, _DBahart5132Events_Event
    {
    }
    
    /// <summary>
    /// Outgoing dispinterface that the control calls, not one that callers invoke.
    /// _DBahart5132Events_SinkHelper implements it and is handed to the connection point, so each
    /// of DispIds 1 to 5 arrives as a call on a sink. The event provider finds the connection point
    /// by an IID held in its own byte array.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [ComImport()]
    [Guid("07599EC2-CE30-11D1-AFB8-000000000000")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DBahart5132Events
    {
        /// <summary>
        /// DispId 1. It has no arguments and no return value, so the control learns nothing back
        /// from the handlers.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(1)]
        void xPropertyChanged();
        
        /// <summary>
        /// Arguments arrive by reference in the order iAction, iCommand, iResult. The sink forwards
        /// them in the same order, so a handler reads them by position.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(2)]
        void Result(ref short iAction, ref short iCommand, ref short iResult);
        
        /// <summary>
        /// A single short by reference, forwarded unchanged to the handler.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(3)]
        void Busy(ref short iBusy);
        
        /// <summary>
        /// DispId 4, with no arguments.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(4)]
        void FrameAlystEnd();
        
        /// <summary>
        /// DispId 5. WhatEvent is by reference, so a handler's assignment is visible to the caller
        /// of the sink.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall | MethodImplOptions.PreserveSig)]
        [DispId(5)]
        void Notify(ref short WhatEvent);
    }
    
    /// <summary>
    /// Managed event view of the source interface. ComEventInterface ties it to the event provider
    /// type. Subscribing to one of these events on the COM object makes the runtime create that
    /// provider for the object and call its matching add_ method, and unsubscribing calls the
    /// matching remove_ method. ComVisible false keeps it from being exported to COM.
    /// </summary>
    [ComEventInterface(typeof(_DBahart5132Events), typeof(_DBahart5132Events_EventProvider))]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    [ComVisible(false)]
    public interface _DBahart5132Events_Event
    {
        /// <summary>
        /// Each event's delegate type has the same parameters as its source method, so the sink can
        /// pass its arguments straight through.
        /// </summary>
        event _DBahart5132Events_xPropertyChangedEventHandler xPropertyChanged;
        
        event _DBahart5132Events_ResultEventHandler Result;
        
        event _DBahart5132Events_BusyEventHandler Busy;
        
        event _DBahart5132Events_FrameAlystEndEventHandler FrameAlystEnd;
        
        event _DBahart5132Events_NotifyEventHandler Notify;
    }
    
    /// <summary>
    /// The delegates mirror the source methods one to one. ComVisible false keeps them
    /// managed-only. Parameterless events give no sender, so one handler attached to several
    /// controls cannot tell them apart.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DBahart5132Events_xPropertyChangedEventHandler();
    
    /// <summary>
    /// Three ref shorts in the same order as the source method. Removal compares delegates with
    /// Equals, so unsubscribing needs the same target and method that was added.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DBahart5132Events_ResultEventHandler(ref short iAction, ref short iCommand, ref short iResult);
    
    /// <summary>
    /// One ref short, matching the Busy source method.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DBahart5132Events_BusyEventHandler(ref short iBusy);
    
    /// <summary>
    /// No parameters, matching FrameAlystEnd.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DBahart5132Events_FrameAlystEndEventHandler();
    
    /// <summary>
    /// One ref short, matching Notify.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DBahart5132Events_NotifyEventHandler(ref short WhatEvent);
    
    /// <summary>
    /// Receiver object passed to IConnectionPoint.Advise. The provider creates one per subscription
    /// and fills in one delegate field plus the cookie, leaving the other four delegates null, so
    /// calls for the other events on that sink do nothing. ClassInterface None means COM sees it
    /// only through _DBahart5132Events.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DBahart5132Events_SinkHelper : _DBahart5132Events
    {
        /// <summary>
        /// The cookie Advise returned for this sink. Unadvise needs it to end just this one
        /// connection. It stays 0 until the provider stores it.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// On a sink made by the provider, at most one of the five delegate fields is non-null.
        /// Each remove_ method finds its sink by comparing only the field for its own event.
        /// </summary>
        public _DBahart5132Events_xPropertyChangedEventHandler m_xPropertyChangedDelegate;
        
        public _DBahart5132Events_ResultEventHandler m_ResultDelegate;
        
        public _DBahart5132Events_BusyEventHandler m_BusyDelegate;
        
        public _DBahart5132Events_FrameAlystEndEventHandler m_FrameAlystEndDelegate;
        
        public _DBahart5132Events_NotifyEventHandler m_NotifyDelegate;
        
        /// <summary>
        /// Internal, so only this assembly creates sinks. Setting the cookie to 0 and every
        /// delegate to null repeats the field defaults, so a new sink ignores all events until one
        /// delegate is assigned.
        /// </summary>
        internal _DBahart5132Events_SinkHelper()
        {
            m_dwCookie = 0;
            m_xPropertyChangedDelegate = null;
            m_ResultDelegate = null;
            m_BusyDelegate = null;
            m_FrameAlystEndDelegate = null;
            m_NotifyDelegate = null;
        }
        
        /// <summary>
        /// Called by the control through the connection point. The field is copied to a local
        /// first, so if another thread clears the field between the null test and the call, the
        /// call still uses the delegate that passed the test.
        /// </summary>
        public void xPropertyChanged()
        {
            _DBahart5132Events_xPropertyChangedEventHandler eventDelegate = this.m_xPropertyChangedDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }
        
        /// <summary>
        /// The parameters are renamed a, b and c but keep the interface order. Because they are ref
        /// and passed on by ref, a handler's assignment to iResult updates c here, and so the value
        /// returned from this call.
        /// </summary>
        public void Result(ref short a, ref short b, ref short c)
        {
            _DBahart5132Events_ResultEventHandler eventDelegate = this.m_ResultDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(ref a, ref b, ref c);
            }
        }
        
        /// <summary>
        /// With m_BusyDelegate null, the call returns without effect. This is what happens on every
        /// sink that was created for a different event.
        /// </summary>
        public void Busy(ref short a)
        {
            _DBahart5132Events_BusyEventHandler eventDelegate = this.m_BusyDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(ref a);
            }
        }
        
        /// <summary>
        /// The local copy and null check work as in xPropertyChanged. There are no arguments to
        /// forward.
        /// </summary>
        public void FrameAlystEnd()
        {
            _DBahart5132Events_FrameAlystEndEventHandler eventDelegate = this.m_FrameAlystEndDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate();
            }
        }
        
        /// <summary>
        /// Forwards a by reference, so a value written by the handler reaches the caller of this
        /// method.
        /// </summary>
        public void Notify(ref short a)
        {
            _DBahart5132Events_NotifyEventHandler eventDelegate = this.m_NotifyDelegate;
            if ((eventDelegate != null))
            {
                eventDelegate(ref a);
            }
        }
    }

    internal sealed partial class _DBahart5132Events_EventProvider : _DBahart5132Events_Event, IDisposable
    {
        /// <summary>
        /// The COM object this provider was built for. It is used only to find the connection
        /// point, and it is kept so that Init can run again after the last handler is removed.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// The sinks currently advised, in subscription order, shared by all five events. It is
        /// null before the first subscription and again after the last removal or disposal, and
        /// each remove_ method tests for that null before scanning.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null whenever no sink is advised. Each add_ method takes null to mean Init must run
        /// first.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// The cast asks the COM object for IConnectionPointContainer. An object without it makes
        /// the cast throw InvalidCastException before any handler is stored. No connection point is
        /// looked up yet; that waits for the first add_.
        /// </summary>
        public _DBahart5132Events_EventProvider(object pContainer)
        {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)(pContainer));
        }
        
        /// <summary>
        /// Looks up the connection point for the source interface by its IID, then starts an empty
        /// sink list. It runs only from an add_ method, under the provider's lock, and only when
        /// m_ConnectionPoint is null, so the list is replaced only when no sink is advised.
        /// </summary>
        private void Init()
        {
            System.Runtime.InteropServices.ComTypes.IConnectionPoint tmpConnectionPoint = null;
            // The IID is given as 16 bytes. Guid(byte[]) reads the first three fields
            // little-endian, so rewriting these bytes as a Guid string requires reversing those
            // fields.
            System.Guid tmpIID = new System.Guid(new byte[] {
                        194,
                        158,
                        89,
                        7,
                        48,
                        206,
                        209,
                        17,
                        175,
                        184,
                        0,
                        0,
                        0,
                        0,
                        0,
                        0});
            // If the lookup throws, m_ConnectionPoint stays null and the list is not created, so
            // the next add_ tries Init again.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpIID, out tmpConnectionPoint);
            m_ConnectionPoint = tmpConnectionPoint;
            // The list is created only after the connection point is stored, and the caller
            // appends to it straight away.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each call creates its own sink and its own Advise, so adding the same handler twice
        /// gives two connections and the handler runs twice per event. Example: on a new provider,
        /// the first add runs Init and stores sink 1, giving [1]; a second add skips Init, giving
        /// [1, 2]. A null handler would still be advised, and since remove_ skips sinks whose
        /// delegate is null, its connection would last until Finalize.
        /// </summary>
        public void add_xPropertyChanged(_DBahart5132Events_xPropertyChangedEventHandler eventDelegate)
        {
            // Locks on the provider itself, so the add_, remove_ and Finalize methods for all five
            // events run one at a time against the shared list and connection point.
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                // If Advise throws, the sink is never stored and there is no cookie to undo. The
                // finally block still releases the lock.
                m_ConnectionPoint.Advise(tmp, out cookie);
                // The cookie is stored before the sink enters the list, so a later remove_ or
                // Finalize can Unadvise it. The delegate is set after Advise, and a callback
                // arriving in between finds a null field and does nothing.
                tmp.m_dwCookie = cookie;
                tmp.m_xPropertyChangedDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Scans from the front and removes only the first sink whose handler equals the one given,
        /// using delegate Equals (same target and method). Example: with [A, B, A], removing A
        /// drops index 0 and unadvises it, leaving [B, A]. A handler that was never added leaves
        /// everything unchanged.
        /// </summary>
        public void remove_xPropertyChanged(_DBahart5132Events_xPropertyChangedEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null list means nothing is advised, either before the first add_ or after
                // teardown, so there is nothing to remove.
                if ((m_aEventSinkHelpers != null))
                {
                    // cnt is read before the removal, so it holds the size the list had. The
                    // last-sink test below relies on that.
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_xPropertyChangedEventHandler tmpEventDelegate = tmp.m_xPropertyChangedDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            // The sink leaves the list before Unadvise is called. If Unadvise
                            // throws, the sink is already gone from the list, and the finally
                            // block releases the lock.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            // cnt == 1 means the sink just removed was the only one for all five
                            // events, since they share one list. The connection point is then
                            // released and both fields are cleared, returning the provider to its
                            // starting state so the next add_ runs Init again.
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            // Ends the scan after the first match. cnt still holds the old size,
                            // so the loop must not run on over the shortened list.
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The same steps as add_xPropertyChanged, but the handler goes into m_ResultDelegate.
        /// Sinks for every event share one connection point, so this reuses it if another event
        /// already caused Init to run.
        /// </summary>
        public void add_Result(_DBahart5132Events_ResultEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_ResultDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Compares only m_ResultDelegate, so sinks for other events in the shared list are
        /// skipped. Example: with [Busy sink, Result sink], removing the Result handler checks
        /// index 0 (null field, skip), matches index 1, removes it, and keeps the connection point
        /// because cnt was 2.
        /// </summary>
        public void remove_Result(_DBahart5132Events_ResultEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_ResultEventHandler tmpEventDelegate = tmp.m_ResultDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            // Removed from the list before Unadvise, in the same order as the
                            // other remove_ methods.
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            // Only when the list held just this sink is the shared connection
                            // point released, even if it was first looked up for a different
                            // event.
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Stores the handler in m_BusyDelegate of a new sink. The lock is held through Init,
        /// Advise and the list append, so a concurrent remove_ cannot see a half-added sink.
        /// </summary>
        public void add_Busy(_DBahart5132Events_BusyEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_BusyDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first sink whose m_BusyDelegate equals the handler. If Busy handlers were
        /// added twice, one call removes only one of them, and the other keeps running.
        /// </summary>
        public void remove_Busy(_DBahart5132Events_BusyEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_BusyEventHandler tmpEventDelegate = tmp.m_BusyDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            // Unadvise uses the cookie stored by add_Busy, ending only this sink's
                            // connection.
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Like the other add_ methods, each call makes one more connection. Three FrameAlystEnd
        /// handlers mean three sinks and three calls from the control per event.
        /// </summary>
        public void add_FrameAlystEnd(_DBahart5132Events_FrameAlystEndEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_FrameAlystEndDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A handler given here that was added for a different event never matches, because only
        /// m_FrameAlystEndDelegate is compared.
        /// </summary>
        public void remove_FrameAlystEnd(_DBahart5132Events_FrameAlystEndEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_FrameAlystEndEventHandler tmpEventDelegate = tmp.m_FrameAlystEndDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            // Last-sink case. After this, both m_ConnectionPoint and
                            // m_aEventSinkHelpers are null until an add_ runs Init again.
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The handler goes into m_NotifyDelegate. A sink whose other four fields stay null ignores
        /// calls for the other events.
        /// </summary>
        public void add_Notify(_DBahart5132Events_NotifyEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint == null))
                {
                    Init();
                }
                _DBahart5132Events_SinkHelper tmp = new _DBahart5132Events_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(tmp, out cookie);
                tmp.m_dwCookie = cookie;
                tmp.m_NotifyDelegate = eventDelegate;
                m_aEventSinkHelpers.Add(tmp);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Scans and removes as the other remove_ methods do, matching on m_NotifyDelegate only.
        /// </summary>
        public void remove_Notify(_DBahart5132Events_NotifyEventHandler eventDelegate)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_aEventSinkHelpers != null))
                {
                    int cnt = m_aEventSinkHelpers.Count;
                    for (int index = 0; (index < cnt); index = (index + 1))
                    {
                        _DBahart5132Events_SinkHelper tmp = ((_DBahart5132Events_SinkHelper)(m_aEventSinkHelpers[index]));
                        _DBahart5132Events_NotifyEventHandler tmpEventDelegate = tmp.m_NotifyDelegate;
                        if (((tmpEventDelegate != null) 
                                    && tmpEventDelegate.Equals(eventDelegate)))
                        {
                            m_aEventSinkHelpers.RemoveAt(index);
                            m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                            // When this was the last sink of any kind, the connection point is
                            // released here rather than waiting for Dispose.
                            if ((cnt == 1))
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                                m_ConnectionPoint = null;
                                m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        /// <summary>
        /// Runs the same teardown as Finalize, unadvising every sink and releasing the connection
        /// point, then calls GC.SuppressFinalize. A second Dispose finds m_ConnectionPoint null and
        /// does nothing.
        /// </summary>
        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }

    internal sealed partial class _DBahart5132Events_EventProvider
    {
        /// <summary>
        /// Explicit interface implementations, so these events are reachable only through
        /// _DBahart5132Events_Event, which is how the runtime drives the provider. Each accessor
        /// forwards to the public add_ or remove_ method for the same event.
        /// </summary>
        event _DBahart5132Events_xPropertyChangedEventHandler _DBahart5132Events_Event.xPropertyChanged
        {
            add { add_xPropertyChanged(value); }
            remove { remove_xPropertyChanged(value); }
        }
        
        /// <summary>
        /// Forwards Result subscriptions. The delegate passed on is the same instance the caller
        /// gave, which is what removal later compares with Equals.
        /// </summary>
        event _DBahart5132Events_ResultEventHandler _DBahart5132Events_Event.Result
        {
            add { add_Result(value); }
            remove { remove_Result(value); }
        }
        
        /// <summary>
        /// Forwards Busy subscriptions to add_Busy and remove_Busy.
        /// </summary>
        event _DBahart5132Events_BusyEventHandler _DBahart5132Events_Event.Busy
        {
            add { add_Busy(value); }
            remove { remove_Busy(value); }
        }
        
        /// <summary>
        /// Forwards FrameAlystEnd subscriptions to add_FrameAlystEnd and remove_FrameAlystEnd.
        /// </summary>
        event _DBahart5132Events_FrameAlystEndEventHandler _DBahart5132Events_Event.FrameAlystEnd
        {
            add { add_FrameAlystEnd(value); }
            remove { remove_FrameAlystEnd(value); }
        }
        
        /// <summary>
        /// Forwards Notify subscriptions to add_Notify and remove_Notify.
        /// </summary>
        event _DBahart5132Events_NotifyEventHandler _DBahart5132Events_Event.Notify
        {
            add { add_Notify(value); }
            remove { remove_Notify(value); }
        }
        
#pragma warning disable 465 // the generated event provider names its release method Finalize; Dispose calls it
        /// <summary>
        /// Unadvises every stored sink by its cookie, then releases the connection point and clears
        /// both fields, all under the provider lock. When nothing is advised it does nothing. Any
        /// exception ends the block and is discarded, so Dispose does not pass it on, and the
        /// finally block still releases the lock.
        /// </summary>
        public void Finalize()
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((m_ConnectionPoint != null))
                {
                    // Sinks for all five events are in this one list, so a single pass ends every
                    // subscription the provider holds.
                    foreach (_DBahart5132Events_SinkHelper tmp in m_aEventSinkHelpers)
                    {
                        m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
                    }
                    // Released only after every Unadvise, since each Unadvise call goes through
                    // this connection point.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (System.Exception)
            {
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
#pragma warning restore 465
    }
    
    /// <summary>
    /// An int-based enum with one named value. The control's properties are typed short, so a cast
    /// such as (short)ActionEnum.bcRHE12xn, which gives 12, is needed to store it in one.
    /// </summary>
    public enum ActionEnum
    {
        bcRHE12xn = 12,
    }
    
    /// <summary>
    /// One named value, 1. No property in this file is typed as this enum, so comparing it with a
    /// short read from the control takes a cast.
    /// </summary>
    public enum ComResultEnum
    {
        RD_AVAILABLE = 1,
    }

}
