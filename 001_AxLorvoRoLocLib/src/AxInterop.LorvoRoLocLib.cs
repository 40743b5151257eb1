/*
 * Wraps a COM control so it can be hosted in Windows Forms. The constructor calls
 * AttachInterfaces, which gets the control's interface from the hosted ActiveX object or, when
 * there is none, creates the class registered under its ProgId, and stores it in ocx. Every
 * property getter and method checks ocx and throws InvalidActiveXStateException when it is null;
 * otherwise it forwards the call, with its ref arguments, to ocx. CreateSink connects an event
 * multicaster to the control's event interface and keeps the cookie that DetachSink later
 * disconnects.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;
using System.Windows.Forms;

namespace AxLorvoRoLocLib {
	[
	DesignTimeVisible(true),
	System.Windows.Forms.AxHost.ClsidAttribute("{a3794d8b-b72b-4758-8317-51f5baeca538}")
	]
	public class AxLorvoRoLoc : System.Windows.Forms.AxHost {

		/// <summary>
		/// Set only by AttachInterfaces. It stays null when the object could not be obtained or
		/// cast, and every member then throws instead of calling through.
		/// </summary>
		private LorvoRoLocLib._LorvoRoLoc ocx;
		/// <summary>
		/// Created anew on each CreateSink call and handed to the connection point as the sink
		/// object.
		/// </summary>
		private AxLorvoRoLocEventMulticaster eventMulticaster;
		/// <summary>
		/// Stays null if CreateSink has not run or the connection failed; DetachSink then hits a
		/// null reference, which its catch drops.
		/// </summary>
		private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

		/// <include file='doc\AxLorvoRoLocLib._LorvoRoLoc.uex' path='docs/doc[@for="AxLorvoRoLoc.AxLorvoRoLoc"]/*' />
		public AxLorvoRoLoc() : base("a3794d8b-b72b-4758-8317-51f5baeca538") {
			// Mono never creates the control nor calls AttachInterfaces: done here.
			AttachInterfaces();
		}

		/// <summary>
		/// Hidden from designer serialization, so the value is always read live from the COM object
		/// and never written into form code.
		/// </summary>
		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		DispId(1745027076)
		]
		public virtual string localeIdAsked {
			get {
				if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("localeIdAsked", 
					System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.localeIdAsked;
			}
		}

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		DispId(1745027075)
		]
		public virtual string languageId {
			get {
				if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("languageId", 
					System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.languageId;
			}
		}

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		DispId(1745027074)
		]
		public virtual string localeParam {
			get {
				if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("localeParam", 
					System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.localeParam;
			}
		}

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		DispId(1745027073)
		]
		public virtual string languageName {
			get {
				if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("languageName", 
					System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.languageName;
			}
		}

		[
		DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden),
		DispId(1745027072)
		]
		public virtual string localeId {
			get {
				if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("localeId", 
					System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.localeId;
			}
		}


		/// <summary>
		/// Because id is passed by ref, any change the control makes to it is visible to the caller
		/// after the call returns.
		/// </summary>
		public virtual string LoadResString ( ref int id ) {
			if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadResString", 
				System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.LoadResString(ref id);
		}

		/// <summary>
		/// Returns a plain object, so the caller must cast it to whatever type the control produced
		/// for this id and format.
		/// </summary>
		public virtual object LoadResData ( ref int id, ref int format ) {
			if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadResData", 
				System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.LoadResData(ref id,ref format);
		}

		public virtual object LoadResPicture ( ref int id, ref int format ) {
			if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadResPicture", 
				System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.LoadResPicture(ref id,ref format);
		}

		/// <summary>
		/// Both the returned string and any change the control makes to pLocaleId reach the caller.
		/// </summary>
		public virtual string setLocaleId ( ref string pLocaleId ) {
			if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("setLocaleId", 
				System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.setLocaleId(ref pLocaleId);
		}

		public virtual string initLocale () {
			if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("initLocale", 
				System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.initLocale();
		}

		public virtual string testId ( ref int id ) {
			if (ocx == null) throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("testId", 
				System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
			return ocx.testId(ref id);
		}

		/// <include file='doc\AxLorvoRoLocLib._LorvoRoLoc.uex' path='docs/doc[@for="AxLorvoRoLoc.CreateSink"]/*' />
		protected override void CreateSink()  {
			// The multicaster is assigned first, so after a failed connection it exists but cookie
			// keeps its earlier value.
			try {
				eventMulticaster = new AxLorvoRoLocEventMulticaster(this);
				// Connects eventMulticaster to the control's __LorvoRoLoc connection point; any
				// failure is dropped and cookie then stays null.
				cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(ocx, eventMulticaster, typeof(LorvoRoLocLib.__LorvoRoLoc));
			}
			catch (Exception) {
			}
		}

		/// <include file='doc\AxLorvoRoLocLib._LorvoRoLoc.uex' path='docs/doc[@for="AxLorvoRoLoc.DetachSink"]/*' />
		protected override void DetachSink()  {
			// The catch lets teardown continue whether cookie is null or Disconnect fails.
			try {
				cookie.Disconnect();
			}
			catch (Exception) {
			}
		}

		/// <include file='doc\AxLorvoRoLocLib._LorvoRoLoc.uex' path='docs/doc[@for="AxLorvoRoLoc.AttachInterfaces"]/*' />
		protected override void AttachInterfaces() {
			// A later call to this method replaces ocx. If the cast fails in that call, the
			// assignment is skipped, and ocx keeps the value from the earlier call.
			try {
				// If the cast fails, ocx stays null and the exception is dropped, so every
				// property and method then throws InvalidActiveXStateException instead of a cast
				// error.
				// Without the control (Mono), the class registered under its ProgId, as CreateObject finds it.
				ocx = (LorvoRoLocLib._LorvoRoLoc) (GetOcx() ?? Microsoft.VisualBasic.Interaction.CreateObject("LorvoRoLocLib.LorvoRoLoc"));
			}
			catch (Exception) {
			}
		}

	}

	/// <include file='doc\AxLorvoRoLocLib._LorvoRoLoc.uex' path='docs/doc[@for="AxLorvoRoLocEventMulticaster"]/*' />
	[ClassInterface(ClassInterfaceType.None)]
	public class AxLorvoRoLocEventMulticaster : LorvoRoLocLib.__LorvoRoLoc {
		/// <summary>
		/// The wrapper whose CreateSink built this sink; each connection gets its own multicaster.
		/// </summary>
		private AxLorvoRoLoc parent;

		/// <include file='doc\AxLorvoRoLocLib._LorvoRoLoc.uex' path='docs/doc[@for="AxLorvoRoLocEventMulticaster.AxLorvoRoLocEventMulticaster"]/*' />
		public AxLorvoRoLocEventMulticaster(AxLorvoRoLoc parent) {
			this.parent = parent;
		}
	}
}
