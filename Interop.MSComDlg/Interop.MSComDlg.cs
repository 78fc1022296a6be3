/*
 * Declares .NET interop types for a COM common-dialog control: the ICommonDialog dual interface
 * with its Show methods, two creatable classes that implement it, flag and error enums, and event
 * wiring. Callers write new CommonDialog() or new CommonDialog2(); the CoClass attributes turn
 * that into CommonDialogClass or CommonDialog2Class, and each method call goes through the
 * runtime's COM wrapper by dispatch ID. The event provider finds the connection point through the
 * source object's IConnectionPointContainer, using the GUID of ICommonDialogEvents.
 */
using System;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace MSComDlg
{
	/// <summary>
	/// The constructor is internal, so only this assembly creates sinks, and each starts with
	/// m_dwCookie at 0. Because ICommonDialogEvents declares no members, a sink handles no events.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	public sealed class ICommonDialogEvents_SinkHelper : ICommonDialogEvents
	{
		public int m_dwCookie;
		internal ICommonDialogEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
		}
	}
	/// <summary>
	/// Bound to ICommonDialogEvents_Event by the ComEventInterface attribute on that interface.
	/// </summary>
	internal sealed class ICommonDialogEvents_EventProvider : ICommonDialogEvents_Event, IDisposable
	{
		private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
		private System.Collections.ArrayList m_aEventSinkHelpers;
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Looks up the connection point whose IID is the GUID of ICommonDialogEvents, then creates
		/// an empty sink list. A failing HRESULT from FindConnectionPoint surfaces as an exception.
		/// The constructor does not call this method, so m_ConnectionPoint and m_aEventSinkHelpers
		/// stay null until it runs.
		/// </summary>
		private void Init()
		{
			Guid guid = typeof(ICommonDialogEvents).GUID;
			this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out this.m_ConnectionPoint);
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		/// <summary>
		/// The cast throws InvalidCastException if RCWObj does not expose
		/// IConnectionPointContainer.
		/// </summary>
		public ICommonDialogEvents_EventProvider(object RCWObj)
		{
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)RCWObj;
		}
		/// <summary>
		/// Only suppresses finalization; no connection point or sink is touched.
		/// </summary>
		public void Dispose()
		{
			GC.SuppressFinalize(this);
		}
	}
	/// <summary>
	/// Bit flags that combine with OR, so cdlCCRGBInit | cdlCCFullOpen gives 3. The enum has no
	/// [Flags] attribute, so ToString on 3 prints "3", not the names.
	/// </summary>
	[Guid("05428B51-E613-11CD-A2D5-08002B336F60")]
	public enum ColorConstants
	{
		cdlCCRGBInit = 1,
		cdlCCFullOpen = 2,
		cdlCCPreventFullOpen = 4,
		cdlCCHelpButton = 8
	}
	/// <summary>
	/// Has the same GUID as ICommonDialog. The CoClass attribute makes new CommonDialog() create a
	/// CommonDialogClass.
	/// </summary>
	[Guid("083039C2-13F4-11D1-8B7E-0000F8754DA1")]
	[CoClass(typeof(CommonDialogClass))]
	[ComImport]
	public interface CommonDialog : ICommonDialog, ICommonDialogEvents_Event
	{
	}
	/// <summary>
	/// Identical to CommonDialog except for its CoClass, so new CommonDialog2() creates a
	/// CommonDialog2Class.
	/// </summary>
	[Guid("083039C2-13F4-11D1-8B7E-0000F8754DA1")]
	[CoClass(typeof(CommonDialog2Class))]
	[ComImport]
	public interface CommonDialog2 : ICommonDialog, ICommonDialogEvents_Event
	{
	}
	/// <summary>
	/// A ComImport class, so constructing it creates the COM object registered under this GUID. Its
	/// type library flags add FHidden, which CommonDialogClass lacks.
	/// </summary>
	[Guid("8F0F480A-4366-4737-8265-2AD6FDAC8C31")]
	[DefaultMember("_Action")]
	[ComSourceInterfaces("MSComDlg.ICommonDialogEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate)]
	[ComImport]
	public class CommonDialog2Class : ICommonDialog, CommonDialog2, ICommonDialogEvents_Event
	{
		/// <summary>
		/// These extern methods have no managed body; the runtime forwards each call to the COM
		/// object through the listed DispId, and these IDs match ICommonDialog.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(30)]
		public virtual extern void ShowOpen();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(31)]
		public virtual extern void ShowSave();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(32)]
		public virtual extern void ShowColor();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(33)]
		public virtual extern void ShowFont();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(34)]
		public virtual extern void ShowPrinter();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(35)]
		public virtual extern void ShowHelp();
		/// <summary>
		/// DispId -552 is hidden from type-library browsers by FHidden.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-552)]
		public virtual extern void AboutBox();
	}
	[Guid("F9043C85-F6F2-101A-A3C9-08002B2F49FB")]
	[DefaultMember("_Action")]
	[ComSourceInterfaces("MSComDlg.ICommonDialogEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FControl | TypeLibTypeFlags.FLicensed | TypeLibTypeFlags.FCanCreate)]
	[ComImport]
	public class CommonDialogClass : ICommonDialog, CommonDialog, ICommonDialogEvents_Event
	{
		/// <summary>
		/// Same DispIds as CommonDialog2Class, so both classes can be driven through ICommonDialog.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(30)]
		public virtual extern void ShowOpen();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(31)]
		public virtual extern void ShowSave();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(32)]
		public virtual extern void ShowColor();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(33)]
		public virtual extern void ShowFont();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(34)]
		public virtual extern void ShowPrinter();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(35)]
		public virtual extern void ShowHelp();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-552)]
		public virtual extern void AboutBox();
	}
	/// <summary>
	/// These are codes, not flags, so compare with == rather than masking. cdlDialogFailure is the
	/// only negative value.
	/// </summary>
	[Guid("05428B54-E613-11CD-A2D5-08002B336F60")]
	public enum ErrorConstants
	{
		cdlInvalidPropertyValue = 380,
		cdlGetNotSupported = 394,
		cdlSetNotSupported = 383,
		cdlAlloc = 32752,
		cdlCancel = 32755,
		cdlDialogFailure = -32768,
		cdlFindResFailure = 32761,
		cdlHelp = 32751,
		cdlInitialization = 32765,
		cdlLoadResFailure = 32760,
		cdlLoadStrFailure = 32762,
		cdlLockResFailure = 32759,
		cdlMemAllocFailure = 32758,
		cdlMemLockFailure = 32757,
		cdlNoFonts = 24574,
		cdlBufferTooSmall = 20476,
		cdlInvalidFileName = 20477,
		cdlSubclassFailure = 20478,
		cdlCreateICFailure = 28661,
		cdlDndmMismatch = 28662,
		cdlGetDevModeFail = 28666,
		cdlInitFailure = 28665,
		cdlLoadDrvFailure = 28667,
		cdlNoDefaultPrn = 28663,
		cdlNoDevices = 28664,
		cdlParseFailure = 28669,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		cdlPrinterCodes = 28671,
		cdlPrinterNotFound = 28660,
		cdlRetDefFailure = 28668,
		[TypeLibVar(TypeLibVarFlags.FHidden)]
		cdlSetupFailure = 28670,
		cdlNoTemplate = 32764,
		cdlNoInstance = 32763,
		cdlInvalidSafeModeProcCall = 680
	}
	/// <summary>
	/// Flags combine with OR: for example, cdlOFNFileMustExist | cdlOFNPathMustExist = 4096 + 2048
	/// = 6144.
	/// </summary>
	[Guid("05428B52-E613-11CD-A2D5-08002B336F60")]
	public enum FileOpenConstants
	{
		cdlOFNReadOnly = 1,
		cdlOFNOverwritePrompt = 2,
		cdlOFNHideReadOnly = 4,
		cdlOFNNoChangeDir = 8,
		cdlOFNHelpButton = 16,
		cdlOFNNoValidate = 256,
		cdlOFNAllowMultiselect = 512,
		cdlOFNExtensionDifferent = 1024,
		cdlOFNPathMustExist = 2048,
		cdlOFNFileMustExist = 4096,
		cdlOFNCreatePrompt = 8192,
		cdlOFNShareAware = 16384,
		cdlOFNNoReadOnlyReturn = 32768,
		cdlOFNNoLongNames = 262144,
		cdlOFNExplorer = 524288,
		cdlOFNNoDereferenceLinks = 1048576,
		cdlOFNLongNames = 2097152
	}
	/// <summary>
	/// cdlCFBoth is 3, which equals cdlCFScreenFonts | cdlCFPrinterFonts, so (value &amp;
	/// cdlCFBoth) == cdlCFBoth tests for both bits.
	/// </summary>
	[Guid("05428B53-E613-11CD-A2D5-08002B336F60")]
	public enum FontsConstants
	{
		cdlCFScreenFonts = 1,
		cdlCFPrinterFonts = 2,
		cdlCFBoth = 3,
		cdlCFHelpButton = 4,
		cdlCFEffects = 256,
		cdlCFApply = 512,
		cdlCFANSIOnly = 1024,
		cdlCFNoVectorFonts = 2048,
		cdlCFNoSimulations = 4096,
		cdlCFLimitSize = 8192,
		cdlCFFixedPitchOnly = 16384,
		cdlCFWYSIWYG = 32768,
		cdlCFForceFontExist = 65536,
		cdlCFScalableOnly = 131072,
		cdlCFTTOnly = 262144,
		cdlCFNoFaceSel = 524288,
		cdlCFNoStyleSel = 1048576,
		cdlCFNoSizeSel = 2097152
	}
	/// <summary>
	/// Command values, not flags, and two pairs share values: Index and Contents are both 3, and
	/// SetIndex and SetContents are both 5. Enum.ToString on 3 may therefore return either name.
	/// </summary>
	[Guid("05428B55-E613-11CD-A2D5-08002B336F60")]
	public enum HelpConstants
	{
		cdlHelpContext = 1,
		cdlHelpQuit = 2,
		cdlHelpIndex = 3,
		cdlHelpContents = 3,
		cdlHelpHelpOnHelp = 4,
		cdlHelpSetIndex = 5,
		cdlHelpSetContents = 5,
		cdlHelpContextPopup = 8,
		cdlHelpForceFile = 9,
		cdlHelpKey = 257,
		cdlHelpCommandHelp = 258,
		cdlHelpPartialKey = 261
	}
	/// <summary>
	/// A dual interface, callable by vtable or through IDispatch.
	/// </summary>
	[Guid("083039C2-13F4-11D1-8B7E-0000F8754DA1")]
	[DefaultMember("_Action")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FHidden)]
	[ComImport]
	public interface ICommonDialog
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(30)]
		void ShowOpen();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(31)]
		void ShowSave();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(32)]
		void ShowColor();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(33)]
		void ShowFont();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(34)]
		void ShowPrinter();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(35)]
		void ShowHelp();
		[MethodImpl(MethodImplOptions.InternalCall)]
		[TypeLibFunc(TypeLibFuncFlags.FHidden), DispId(-552)]
		void AboutBox();
	}
	/// <summary>
	/// Dispatch-only and declares no members, so there are no event methods to sink.
	/// </summary>
	[Guid("F9043C87-F6F2-101A-A3C9-08002B2F49FB")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComImport]
	public interface ICommonDialogEvents
	{
	}
	/// <summary>
	/// ComVisible(false) keeps this managed event interface out of COM exports.
	/// </summary>
	[ComEventInterface(typeof(ICommonDialogEvents), typeof(ICommonDialogEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public interface ICommonDialogEvents_Event
	{
	}
}
