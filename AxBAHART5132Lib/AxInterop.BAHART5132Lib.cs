/*
 * Wraps a COM ActiveX control, identified by the CLSID handed to AxHost, as a Windows Forms
 * control. Each property and both methods forward straight to the control's dispatch interface
 * held in ocx, and five control events are relayed to .NET subscribers. ocx is filled by
 * AttachInterfaces during normal ActiveX hosting or, when CreateHandle finds hosting unsupported,
 * by creating the COM class from its ProgId and hooking its events directly. Until one of those
 * paths has run, every member throws InvalidActiveXStateException, so the control must be created
 * before use. The internal Raise methods fire the public events.
 */
using System.Runtime.InteropServices;
using System;
using System.ComponentModel;
using System.Windows.Forms;
using Microsoft.Win32;

namespace AxBAHART5132Lib
{
	/// <summary>
	/// These attributes only steer the forms designer and AxHost. Double-clicking the control in
	/// the designer targets xPropertyChanged. The default property _Caption is the member with
	/// dispatch ID 0, the COM default value. The Clsid attribute carries the same CLSID string that
	/// the constructor passes to the base class.
	/// </summary>
	[DefaultEvent("xPropertyChanged")]
	[DesignTimeVisible(true)]
	[DefaultProperty("_Caption")]
	[ClsidAttribute("{8ace2e13-ce2e-11d1-afb8-000000000000}")]
	public class AxBahart5132 : AxHost
	{
		/// <summary>
		/// Dispatch interface of the live control. It is null until AttachInterfaces succeeds or
		/// the CreateHandle fallback creates the object. Every accessor tests it first, so a
		/// missing control shows up as InvalidActiveXStateException naming the member and the kind
		/// of access, not as a NullReferenceException deep inside a property.
		/// </summary>
		private BAHART5132Lib._DBahart5132 ocx = null;

		/// <summary>
		/// Receives the control's events on both hosting paths and is constructed with this
		/// wrapper. CreateSink and the CreateHandle fallback each assign a new instance, so a
		/// second call replaces the earlier one rather than adding to it.
		/// </summary>
		private AxBahart5132EventMulticaster eventMulticaster;
		/// <summary>
		/// Connection-point link made in CreateSink and broken in DetachSink. It stays null if
		/// CreateSink fails before assigning it, and on the CreateHandle fallback path, which uses
		/// direct event subscription instead of a connection point.
		/// </summary>
		AxHost.ConnectionPointCookie cookie;

		/// <summary>
		/// Only hands the CLSID string to AxHost; no COM call happens here, so ocx is still null
		/// when the constructor returns and every member throws until the control has been created.
		/// </summary>
		public AxBahart5132() : base("8ace2e13-ce2e-11d1-afb8-000000000000")
		{
			// Registers AboutBox with AxHost so the host can show the control's about box;
			// AboutBox itself still throws if ocx has not been set yet.
			SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(AboutBox));
		}

		/// <summary>
		/// Dispatch ID -518 is the OLE stock Caption property, while _Caption below uses ID 0. They
		/// are separate COM members and this wrapper does not link them. Hidden serialization, used
		/// on every property here, means the designer writes no value into form code, so values
		/// must be set at run time once ocx exists.
		/// </summary>
		[DispId(-518)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Caption
		{
			get
			{
				// The null test runs before the COM call, so a read before creation fails with a
				// PropertyGet InvalidActiveXStateException. Every accessor in the class repeats
				// this pattern with its own member name and access kind, which is what a caller
				// sees in the exception.
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Caption;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
				// The value goes to the control unchecked and the wrapper keeps no copy, so the
				// next read returns whatever the control reports, which need not equal what was
				// written.
				ocx.Caption = value;
			}
		}

		/// <summary>
		/// Reached through dispatch ID 0, the COM default member. It is also the class's
		/// DefaultProperty, so the designer's property grid selects it first.
		/// </summary>
		[DispId(0)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string _Caption
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("_Caption", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx._Caption;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("_Caption", AxHost.ActiveXInvokeKind.PropertySet);
				ocx._Caption = value;
			}
		}

		/// <summary>
		/// Int16 on both sides with no range check in the wrapper. Which values the control accepts
		/// is decided only by the control, and a rejected value surfaces as whatever exception the
		/// COM call throws.
		/// </summary>
		[DispId(1)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cComPort
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cComPort", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cComPort;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cComPort", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cComPort = value;
			}
		}

		/// <summary>
		/// Read and write are both exposed. Writing simply stores a new value through the dispatch
		/// interface; the wrapper does nothing else with it.
		/// </summary>
		[DispId(2)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cComError
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cComError", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cComError;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cComError", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cComError = value;
			}
		}

		/// <summary>
		/// Passed through unchanged like its neighbours. The dispatch IDs run 1 to 60 in file order
		/// up to p00DevRev; only the attribute, not the position in this file, decides which COM
		/// member is called.
		/// </summary>
		[DispId(3)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cAddrMode
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cAddrMode", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cAddrMode;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cAddrMode", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cAddrMode = value;
			}
		}

		/// <summary>
		/// This Int16 member and the Busy event further down are separate; the wrapper does not
		/// raise Busy when this value changes, nor update this value when Busy fires.
		/// </summary>
		[DispId(4)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cBusy
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cBusy", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cBusy;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cBusy", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cBusy = value;
			}
		}

		/// <summary>
		/// Like cBusy, this value is independent of the Result event in this wrapper; any relation
		/// between them lives inside the control.
		/// </summary>
		[DispId(5)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cComResult
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cComResult", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cComResult;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cComResult", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cComResult = value;
			}
		}

		/// <summary>
		/// Each get is a fresh call into the control, so two reads in a row can return different
		/// values if the control changes its state between them.
		/// </summary>
		[DispId(6)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cComState
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cComState", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cComState;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cComState", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cComState = value;
			}
		}

		/// <summary>
		/// An Int16 carried as is; if callers combine bits into it, that combination is done by the
		/// caller, not here.
		/// </summary>
		[DispId(7)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cDbFlags
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cDbFlags", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cDbFlags;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cDbFlags", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cDbFlags = value;
			}
		}

		/// <summary>
		/// A write here returns when the COM property set returns. This wrapper neither waits for
		/// nor raises anything afterwards.
		/// </summary>
		[DispId(8)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cDoCommand
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cDoCommand", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cDoCommand;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cDoCommand", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cDoCommand = value;
			}
		}

		/// <summary>
		/// Same pass-through get and set as the other Int16 members, with the ocx null check before
		/// each.
		/// </summary>
		[DispId(9)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cNoPreambles
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cNoPreambles", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cNoPreambles;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cNoPreambles", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cNoPreambles = value;
			}
		}

		/// <summary>
		/// Written and read independently of cAddrMode; the wrapper does not check the two against
		/// each other.
		/// </summary>
		[DispId(10)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cPollAddress
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cPollAddress", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cPollAddress;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cPollAddress", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cPollAddress = value;
			}
		}

		/// <summary>
		/// An Int16 length as reported by the control. The wrapper does not compare it with any
		/// string or buffer it exposes.
		/// </summary>
		[DispId(11)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cRcvLen
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cRcvLen", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cRcvLen;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cRcvLen", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cRcvLen = value;
			}
		}

		/// <summary>
		/// cResponse1 and cResponse2 are two separate dispatch members (12 and 13), read and
		/// written one at a time.
		/// </summary>
		[DispId(12)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cResponse1
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cResponse1", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cResponse1;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cResponse1", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cResponse1 = value;
			}
		}

		/// <summary>
		/// Second of the pair; reading both is two separate COM calls, so they are not read
		/// atomically.
		/// </summary>
		[DispId(13)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cResponse2
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cResponse2", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cResponse2;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cResponse2", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cResponse2 = value;
			}
		}

		/// <summary>
		/// The p00 group spans several types: Int16 here, Int32 for p00DeviceNumber, String for
		/// p00sVendor. Each type matches the matching COM member's signature.
		/// </summary>
		[DispId(14)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p00DeviceID
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00DeviceID", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p00DeviceID;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00DeviceID", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p00DeviceID = value;
			}
		}

		/// <summary>
		/// Typed Int32 unlike its Int16 neighbours, so an int assigns without a cast while those
		/// need a short.
		/// </summary>
		[DispId(15)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int32 p00DeviceNumber
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00DeviceNumber", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p00DeviceNumber;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00DeviceNumber", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p00DeviceNumber = value;
			}
		}

		/// <summary>
		/// Independent Int16 member; p00HardwRev, p00SoftwRev and p00DevRev are three distinct
		/// dispatch IDs (16, 17, 60).
		/// </summary>
		[DispId(16)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p00HardwRev
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00HardwRev", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p00HardwRev;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00HardwRev", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p00HardwRev = value;
			}
		}

		/// <summary>
		/// Read and written separately from p00HardwRev; nothing here keeps the two consistent.
		/// </summary>
		[DispId(17)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p00SoftwRev
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00SoftwRev", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p00SoftwRev;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00SoftwRev", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p00SoftwRev = value;
			}
		}

		/// <summary>
		/// The Int16 value and the String p00sVendor are separate members; setting one does not set
		/// the other in this wrapper.
		/// </summary>
		[DispId(18)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p00VendorID
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00VendorID", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p00VendorID;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00VendorID", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p00VendorID = value;
			}
		}

		/// <summary>
		/// Single values pass through as is. The wrapper does not filter NaN or infinities and does
		/// not round; the control sees exactly the float given.
		/// </summary>
		[DispId(19)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p01Pv
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p01Pv", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p01Pv;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p01Pv", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p01Pv = value;
			}
		}

		/// <summary>
		/// p01PvUnit (Int16) and p01sPvUnit (String) are two members with their own dispatch IDs,
		/// 20 and 53, and the wrapper does not convert between them.
		/// </summary>
		[DispId(20)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p01PvUnit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p01PvUnit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p01PvUnit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p01PvUnit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p01PvUnit = value;
			}
		}

		/// <summary>
		/// DispId 21 sits between the p01 and p02 groups. Like every property here, it needs ocx
		/// set before use.
		/// </summary>
		[DispId(21)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cAction
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cAction", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cAction;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cAction", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cAction = value;
			}
		}

		/// <summary>
		/// p02Current and p02Percent are written and read separately; the wrapper computes neither
		/// from the other.
		/// </summary>
		[DispId(22)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p02Current
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p02Current", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p02Current;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p02Current", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p02Current = value;
			}
		}

		/// <summary>
		/// A Single passed straight through; any scaling between this and p02Current is the
		/// control's business, not the wrapper's.
		/// </summary>
		[DispId(23)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p02Percent
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p02Percent", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p02Percent;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p02Percent", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p02Percent = value;
			}
		}

		/// <summary>
		/// The four p03 values each come with an Int16 unit member and a String unit member. All
		/// twelve are independent dispatch members with no coupling in this class.
		/// </summary>
		[DispId(24)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p03Pv1
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv1", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03Pv1;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv1", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03Pv1 = value;
			}
		}

		/// <summary>
		/// Int16 unit for p03Pv1; its String form is p03sPv1Unit (DispId 54).
		/// </summary>
		[DispId(25)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p03Pv1Unit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv1Unit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03Pv1Unit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv1Unit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03Pv1Unit = value;
			}
		}

		/// <summary>
		/// Same Single pass-through as p03Pv1.
		/// </summary>
		[DispId(26)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p03Pv2
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv2", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03Pv2;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv2", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03Pv2 = value;
			}
		}

		/// <summary>
		/// Int16 unit for p03Pv2; its String form is p03sPv2Unit (DispId 55).
		/// </summary>
		[DispId(27)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p03Pv2Unit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv2Unit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03Pv2Unit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv2Unit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03Pv2Unit = value;
			}
		}

		/// <summary>
		/// Same Single pass-through as p03Pv1.
		/// </summary>
		[DispId(28)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p03Pv3
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv3", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03Pv3;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv3", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03Pv3 = value;
			}
		}

		/// <summary>
		/// Int16 unit for p03Pv3; its String form is p03sPv3Unit (DispId 56).
		/// </summary>
		[DispId(29)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p03Pv3Unit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv3Unit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03Pv3Unit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv3Unit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03Pv3Unit = value;
			}
		}

		/// <summary>
		/// Same Single pass-through as p03Pv1.
		/// </summary>
		[DispId(30)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p03Pv4
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv4", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03Pv4;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv4", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03Pv4 = value;
			}
		}

		/// <summary>
		/// Int16 unit for p03Pv4; its String form is p03sPv4Unit, which has DispId 63 and so
		/// appears later in the file than the other three.
		/// </summary>
		[DispId(31)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p03Pv4Unit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv4Unit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03Pv4Unit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03Pv4Unit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03Pv4Unit = value;
			}
		}

		/// <summary>
		/// Strings cross the COM boundary as given. The wrapper neither trims nor checks length, so
		/// any length limit is enforced, or not, by the control.
		/// </summary>
		[DispId(32)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p12Message
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p12Message", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p12Message;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p12Message", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p12Message = value;
			}
		}

		/// <summary>
		/// Day, month and year are three independent Int16 members. The wrapper neither validates
		/// them as a date nor sets them together, so writing all three is three separate COM calls.
		/// </summary>
		[DispId(33)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p13DateDay
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13DateDay", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p13DateDay;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13DateDay", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p13DateDay = value;
			}
		}

		/// <summary>
		/// Second of the three date parts; see p13DateDay.
		/// </summary>
		[DispId(34)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p13DateMonth
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13DateMonth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p13DateMonth;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13DateMonth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p13DateMonth = value;
			}
		}

		/// <summary>
		/// Third of the three date parts; see p13DateDay.
		/// </summary>
		[DispId(35)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p13DateYear
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13DateYear", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p13DateYear;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13DateYear", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p13DateYear = value;
			}
		}

		/// <summary>
		/// String pass-through like p12Message, with no length check in the wrapper.
		/// </summary>
		[DispId(36)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p13Descriptor
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13Descriptor", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p13Descriptor;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13Descriptor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p13Descriptor = value;
			}
		}

		/// <summary>
		/// String pass-through like p12Message, with no length check in the wrapper.
		/// </summary>
		[DispId(37)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p13TagName
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13TagName", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p13TagName;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p13TagName", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p13TagName = value;
			}
		}

		/// <summary>
		/// The p14 limits, span and serial number are separate members. Nothing here checks
		/// p14LoSensLimit against p14UpSensLimit or p14MinSpan.
		/// </summary>
		[DispId(38)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p14LoSensLimit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14LoSensLimit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p14LoSensLimit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14LoSensLimit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p14LoSensLimit = value;
			}
		}

		/// <summary>
		/// A Single passed straight through; any relation to the two limits is not computed here.
		/// </summary>
		[DispId(39)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p14MinSpan
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14MinSpan", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p14MinSpan;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14MinSpan", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p14MinSpan = value;
			}
		}

		/// <summary>
		/// Int16 unit for the p14 limits; its String form is p14sSensLimUnit (DispId 57).
		/// </summary>
		[DispId(40)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p14SensLimUnit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14SensLimUnit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p14SensLimUnit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14SensLimUnit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p14SensLimUnit = value;
			}
		}

		/// <summary>
		/// Int32, so it holds values beyond the Int16 range used by most members here.
		/// </summary>
		[DispId(41)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int32 p14SensSerNum
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14SensSerNum", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p14SensSerNum;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14SensSerNum", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p14SensSerNum = value;
			}
		}

		/// <summary>
		/// Written on its own; a caller setting both limits makes two calls, and the wrapper does
		/// not order or check them.
		/// </summary>
		[DispId(42)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p14UpSensLimit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14UpSensLimit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p14UpSensLimit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14UpSensLimit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p14UpSensLimit = value;
			}
		}

		/// <summary>
		/// An Int16 code passed as is; its meaning is defined by the control.
		/// </summary>
		[DispId(43)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p15AlmSelCode
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15AlmSelCode", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p15AlmSelCode;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15AlmSelCode", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p15AlmSelCode = value;
			}
		}

		/// <summary>
		/// A Single passed straight through with no range check.
		/// </summary>
		[DispId(44)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p15Damping
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15Damping", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p15Damping;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15Damping", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p15Damping = value;
			}
		}

		/// <summary>
		/// An Int16 code passed as is, like p15AlmSelCode.
		/// </summary>
		[DispId(45)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p15LabDistCode
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15LabDistCode", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p15LabDistCode;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15LabDistCode", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p15LabDistCode = value;
			}
		}

		/// <summary>
		/// The wrapper does not check that p15LoRange is below p15UpRange; each is written through
		/// its own COM call.
		/// </summary>
		[DispId(46)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p15LoRange
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15LoRange", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p15LoRange;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15LoRange", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p15LoRange = value;
			}
		}

		/// <summary>
		/// Int16 unit for the range values; its String form is p15sRangeUnit (DispId 58).
		/// </summary>
		[DispId(47)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p15RangeUnit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15RangeUnit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p15RangeUnit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15RangeUnit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p15RangeUnit = value;
			}
		}

		/// <summary>
		/// Counterpart of p15LoRange, set independently.
		/// </summary>
		[DispId(48)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single p15UpRange
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15UpRange", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p15UpRange;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15UpRange", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p15UpRange = value;
			}
		}

		/// <summary>
		/// An Int16 code passed as is.
		/// </summary>
		[DispId(49)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p15XferFuncCode
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15XferFuncCode", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p15XferFuncCode;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15XferFuncCode", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p15XferFuncCode = value;
			}
		}

		/// <summary>
		/// DispId 50 places this c-prefixed member amid the p15 group; its position in the file has
		/// no effect on behaviour.
		/// </summary>
		[DispId(50)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cNoRetries
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cNoRetries", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cNoRetries;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cNoRetries", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cNoRetries = value;
			}
		}

		/// <summary>
		/// An Int16 code passed as is; the wrapper does not block writes to other members based on
		/// it.
		/// </summary>
		[DispId(51)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p15WriteProtCode
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15WriteProtCode", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p15WriteProtCode;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15WriteProtCode", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p15WriteProtCode = value;
			}
		}

		/// <summary>
		/// The String counterpart to p00VendorID, read through its own dispatch ID.
		/// </summary>
		[DispId(52)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p00sVendor
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00sVendor", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p00sVendor;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00sVendor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p00sVendor = value;
			}
		}

		/// <summary>
		/// String unit text, separate from the Int16 p01PvUnit.
		/// </summary>
		[DispId(53)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p01sPvUnit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p01sPvUnit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p01sPvUnit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p01sPvUnit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p01sPvUnit = value;
			}
		}

		/// <summary>
		/// String unit text for p03Pv1.
		/// </summary>
		[DispId(54)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p03sPv1Unit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03sPv1Unit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03sPv1Unit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03sPv1Unit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03sPv1Unit = value;
			}
		}

		/// <summary>
		/// String unit text for p03Pv2.
		/// </summary>
		[DispId(55)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p03sPv2Unit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03sPv2Unit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03sPv2Unit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03sPv2Unit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03sPv2Unit = value;
			}
		}

		/// <summary>
		/// String unit text for p03Pv3.
		/// </summary>
		[DispId(56)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p03sPv3Unit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03sPv3Unit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03sPv3Unit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03sPv3Unit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03sPv3Unit = value;
			}
		}

		/// <summary>
		/// String unit text for the p14 limits.
		/// </summary>
		[DispId(57)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p14sSensLimUnit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14sSensLimUnit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p14sSensLimUnit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p14sSensLimUnit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p14sSensLimUnit = value;
			}
		}

		/// <summary>
		/// String unit text for the p15 range.
		/// </summary>
		[DispId(58)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p15sRangeUnit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15sRangeUnit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p15sRangeUnit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p15sRangeUnit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p15sRangeUnit = value;
			}
		}

		/// <summary>
		/// An Int16 passed as is; if it holds flags, the caller tests the bits.
		/// </summary>
		[DispId(59)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p00HartFlags
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00HartFlags", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p00HartFlags;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00HartFlags", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p00HartFlags = value;
			}
		}

		/// <summary>
		/// After this property the dispatch IDs jump to 67. IDs 61 to 66 belong to xReqLen,
		/// xOffset, p03sPv4Unit, xPackedASCIILen, xStringLen and cFrameAlyst further down, so the
		/// IDs, not the file order, decide which COM member each property reaches.
		/// </summary>
		[DispId(60)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 p00DevRev
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00DevRev", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p00DevRev;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p00DevRev", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p00DevRev = value;
			}
		}

		/// <summary>
		/// The x-prefixed members carry values of different .NET types through separate dispatch
		/// IDs. Each is a plain get and set with no conversion in this wrapper.
		/// </summary>
		[DispId(67)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Single xFloat
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xFloat", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xFloat;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xFloat", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xFloat = value;
			}
		}

		/// <summary>
		/// Int16 pass-through.
		/// </summary>
		[DispId(68)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 xInt16
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xInt16", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xInt16;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xInt16", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xInt16 = value;
			}
		}

		/// <summary>
		/// Typed Int32; the wrapper does not limit the value to any narrower range before sending
		/// it.
		/// </summary>
		[DispId(69)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int32 xInt24
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xInt24", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xInt24;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xInt24", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xInt24 = value;
			}
		}

		/// <summary>
		/// Typed Int16; the wrapper passes any Int16 through without a narrower range check.
		/// </summary>
		[DispId(70)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 xInt8
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xInt8", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xInt8;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xInt8", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xInt8 = value;
			}
		}

		/// <summary>
		/// Int32 pass-through.
		/// </summary>
		[DispId(71)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int32 xInt32
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xInt32", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xInt32;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xInt32", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xInt32 = value;
			}
		}

		/// <summary>
		/// xPackedASCII and xPackedASCIILen are separate members; setting the string here does not
		/// update the length member.
		/// </summary>
		[DispId(72)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String xPackedASCII
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xPackedASCII", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xPackedASCII;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xPackedASCII", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xPackedASCII = value;
			}
		}

		/// <summary>
		/// xReqLen and xOffset are plain Int16 members; the wrapper applies neither to any other
		/// property.
		/// </summary>
		[DispId(61)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 xReqLen
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xReqLen", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xReqLen;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xReqLen", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xReqLen = value;
			}
		}

		/// <summary>
		/// Int16 pass-through with no bounds check against xReqLen or any string length.
		/// </summary>
		[DispId(62)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 xOffset
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xOffset", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xOffset;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xOffset", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xOffset = value;
			}
		}

		/// <summary>
		/// xString and xStringLen are independent here, like the packed-ASCII pair.
		/// </summary>
		[DispId(73)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String xString
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xString", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xString;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xString", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xString = value;
			}
		}

		/// <summary>
		/// DispId 63, out of numeric order with the other p03 unit strings, but used the same way.
		/// </summary>
		[DispId(63)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String p03sPv4Unit
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03sPv4Unit", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.p03sPv4Unit;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("p03sPv4Unit", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.p03sPv4Unit = value;
			}
		}

		/// <summary>
		/// Length member paired by name with xPackedASCII; the wrapper does not derive it from that
		/// string.
		/// </summary>
		[DispId(64)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 xPackedASCIILen
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xPackedASCIILen", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xPackedASCIILen;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xPackedASCIILen", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xPackedASCIILen = value;
			}
		}

		/// <summary>
		/// Length member paired by name with xString; the wrapper does not derive it from that
		/// string.
		/// </summary>
		[DispId(65)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 xStringLen
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xStringLen", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xStringLen;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xStringLen", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xStringLen = value;
			}
		}

		/// <summary>
		/// DispId 74, the highest here; a plain String pass-through.
		/// </summary>
		[DispId(74)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.String xUnitString
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xUnitString", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.xUnitString;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("xUnitString", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.xUnitString = value;
			}
		}

		/// <summary>
		/// Independent of the FrameAlystEnd event as far as this wrapper goes; setting it raises
		/// nothing here.
		/// </summary>
		[DispId(66)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual System.Int16 cFrameAlyst
		{
			get
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cFrameAlyst", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.cFrameAlyst;
			}
			set
			{
				if(ocx == null) throw new AxHost.InvalidActiveXStateException("cFrameAlyst", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.cFrameAlyst = value;
			}
		}

		/// <summary>
		/// Plain field-like events with default add and remove. Handlers attached here run only
		/// when the matching Raise method is called, and so only if the control's events were
		/// hooked by CreateSink or the CreateHandle fallback.
		/// </summary>
		public event System.EventHandler xPropertyChanged;

		/// <summary>
		/// Uses its own handler and argument types, so subscribers receive whatever data the
		/// control passed with the event.
		/// </summary>
		public event _DBahart5132Events_ResultEventHandler Result;

		/// <summary>
		/// Distinct from the cBusy property; see its comment.
		/// </summary>
		public event _DBahart5132Events_BusyEventHandler Busy;

		/// <summary>
		/// A plain EventHandler, so like xPropertyChanged it carries no data beyond the sender and
		/// EventArgs.
		/// </summary>
		public event System.EventHandler FrameAlystEnd;

		/// <summary>
		/// Last of the five events; each has exactly one Raise method below.
		/// </summary>
		public event _DBahart5132Events_NotifyEventHandler Notify;


		/// <summary>
		/// Returns the control's int result unchanged; the wrapper gives the value no meaning. It
		/// throws a MethodInvoke InvalidActiveXStateException if ocx is not set.
		/// </summary>
		public virtual int ShowDialog()
		{
			if(ocx == null) throw new AxHost.InvalidActiveXStateException("ShowDialog", AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.ShowDialog();
		}

		/// <summary>
		/// Also used as the AboutBox delegate registered in the constructor, so the designer's
		/// about box reaches the control through this method.
		/// </summary>
		public virtual void AboutBox()
		{
			if(ocx == null) throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			ocx.AboutBox();
		}

		/// <summary>
		/// Only NotImplementedException is swallowed; any other exception from the base call still
		/// propagates to the caller of Visible or Show.
		/// </summary>
		protected override void SetVisibleCore(bool value)
		{
			try 
			{
				base.SetVisibleCore(value);
			}
			catch (NotImplementedException)
			{
				// AxHost without ActiveX support (Mono) can't show or hide the control: it has no window anyway.
			}
		}

		/// <summary>
		/// When the base call succeeds, AxHost's normal activation supplies ocx through
		/// AttachInterfaces and events through CreateSink, and this override adds nothing. Only
		/// NotSupportedException switches to the fallback.
		/// </summary>
		protected override void CreateHandle()
		{
			try 
			{
				base.CreateHandle();
			}
			catch (NotSupportedException)
			{
				// No ActiveX hosting (Mono): the class registered under the control's ProgId stands in for
				// the control, and its events reach the multicaster directly (there is no connection point).
				if (ocx == null)
				{
					// The ocx test above makes a repeat CreateHandle reuse the existing object
					// instead of creating a second one and subscribing twice. An empty server name
					// creates the object on the local machine. If the ProgId is unregistered or
					// the cast fails, the exception escapes CreateHandle.
					ocx = (BAHART5132Lib._DBahart5132) Microsoft.VisualBasic.Interaction.CreateObject("BAHART5132Lib.Bahart5132", "");
					// Created here because no connection point is made on this path, so
					// CreateSink's multicaster is not the one receiving events.
					eventMulticaster = new AxBahart5132EventMulticaster(this);
					// The same COM object is cast to its event interface so its .NET events can be
					// subscribed to directly.
					BAHART5132Lib._DBahart5132Events_Event events = (BAHART5132Lib._DBahart5132Events_Event) ocx;
					// Each line maps one control event to the multicaster member of the same name.
					// An event left out here would never reach the wrapper's public events on this
					// path.
					events.xPropertyChanged += eventMulticaster.xPropertyChanged;
					events.Result += eventMulticaster.Result;
					events.Busy += eventMulticaster.Busy;
					events.FrameAlystEnd += eventMulticaster.FrameAlystEnd;
					// Last of the five subscriptions. After the block the wrapper removes itself
					// from its parent's Controls, so Parent becomes null and the control is no
					// longer in the form's control tree, though ocx stays usable.
					events.Notify += eventMulticaster.Notify;
				}
				// A windowless AxHost among the form's controls fails on mnemonics (Alt+letter).
				if (Parent != null) Parent.Controls.Remove(this);
			}
		}

		/// <summary>
		/// The bare catch swallows every failure, for example ocx being null or lacking the event
		/// interface. The control then works, but none of its events arrive and cookie keeps its
		/// earlier value.
		/// </summary>
		protected override void CreateSink()
		{
			try 
			{
				// Created before the cookie because the connection point needs the sink object to
				// call into.
				eventMulticaster = new AxBahart5132EventMulticaster(this);
				cookie = new AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(BAHART5132Lib._DBahart5132Events));
			}
			catch 
			{
			}
		}

		/// <summary>
		/// cookie is null when CreateSink failed or on the fallback path. The resulting
		/// NullReferenceException and any disconnect error are swallowed, so teardown does not
		/// throw from here.
		/// </summary>
		protected override void DetachSink()
		{
			try 
			{
				cookie.Disconnect();
			}
			catch 
			{
			}
		}

		/// <summary>
		/// GetOcx returns the object AxHost created. If the cast to the dispatch interface fails,
		/// the error is swallowed and ocx stays null, so each member later throws
		/// InvalidActiveXStateException instead of the cast error.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try 
			{
				ocx = (BAHART5132Lib._DBahart5132) GetOcx();
			}
			catch 
			{
			}
		}

		/// <summary>
		/// Tests for subscribers first, so with no handler attached the event is dropped silently.
		/// sender and e are passed on unchanged.
		/// </summary>
		internal void RaiseOnxPropertyChanged(object sender, EventArgs e)
		{
			if (xPropertyChanged != null) xPropertyChanged(sender, e);
		}

		/// <summary>
		/// Forwards the same argument object reference to every Result subscriber, so a handler
		/// that changes it is seen by later handlers.
		/// </summary>
		internal void RaiseOnResult(object sender, _DBahart5132Events_ResultEvent e)
		{
			if (Result != null) Result(sender, e);
		}

		/// <summary>
		/// Same null test and pass-through as the other Raise methods.
		/// </summary>
		internal void RaiseOnBusy(object sender, _DBahart5132Events_BusyEvent e)
		{
			if (Busy != null) Busy(sender, e);
		}

		/// <summary>
		/// The EventArgs are forwarded as received; FrameAlystEnd subscribers get no data beyond
		/// the sender.
		/// </summary>
		internal void RaiseOnFrameAlystEnd(object sender, EventArgs e)
		{
			if (FrameAlystEnd != null) FrameAlystEnd(sender, e);
		}

		/// <summary>
		/// Last Raise method; like the others it invokes subscribers synchronously on the calling
		/// thread and does not marshal to the UI thread.
		/// </summary>
		internal void RaiseOnNotify(object sender, _DBahart5132Events_NotifyEvent e)
		{
			if (Notify != null) Notify(sender, e);
		}

	}
}
