/*
 * Exposes the ActiveX control held in the ocx field as an ordinary Windows Forms control by adding
 * event wrappers and property wrappers to the partial AxViewPro class. Each event's add and remove
 * accessors only combine or remove handlers on a private delegate field named after the event; no
 * code here invokes those fields. Each property reads or writes the same-named member of ocx,
 * except CtlTag, which goes to ocx.Tag. Every property first checks ocx for null and throws
 * AxHost.InvalidActiveXStateException while it is unset. Callers must therefore use the properties
 * only once ocx has been assigned.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using System.ComponentModel;

namespace AxVIEWPR32Lib
{
	#region AxViewPro

	/// <summary>
	/// AxHost Wrapper for AxViewPro
	/// </summary>
	public partial class AxViewPro : AxHost 
	{
        /// <summary>
        /// Raise Event for NewPicture.  
        /// </summary>
        public event _DViewProEvents_NewPictureEventHandler NewPicture
        {
            // MethodImplOptions.Synchronized on an instance accessor locks on this object for the
            // call, so concurrent subscriptions cannot overwrite each other's combined delegate.
            // When _DViewProEvents_NewPictureEvent is null, += stores a delegate holding only
            // value. Adding a null value leaves the field unchanged.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewPictureEvent += value; }
            // Delegate removal takes out the last occurrence of value only. If value was added
            // twice, one remove leaves one copy, so the handler still runs once per raise.
            // Removing a handler that was never added changes nothing. Removing the last handler
            // sets the field back to null, so any code that raises it must test for null first.
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewPictureEvent -= value; }
        }

        /// <summary>
        /// Raise Event for KeyEvent.  
        /// </summary>
        public event _DViewProEvents_KeyEventEventHandler KeyEvent
        {
            // Uses the same lock on this as every other synchronized accessor in the class.
            // Subscribing to KeyEvent therefore waits while another thread is adding or removing
            // any other event here, not just this one.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_KeyEventEvent += value; }
            // Unsubscribing KeyEvent follows the delegate rules described for NewPicture. For
            // example, three adds of handler A followed by one remove leave A registered twice.
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_KeyEventEvent -= value; }
        }

        /// <summary>
        /// Raise Event for MouseSelect.  
        /// </summary>
        public event _DViewProEvents_MouseSelectEventHandler MouseSelect
        {
            // MouseSelect handlers are stored in _DViewProEvents_MouseSelectEvent with the
            // event-specific delegate type, so their signature must match
            // _DViewProEvents_MouseSelectEventHandler exactly.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_MouseSelectEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_MouseSelectEvent -= value; }
        }

        /// <summary>
        /// Raise Event for ScrollChange.  
        /// </summary>
        public event System.EventHandler ScrollChange
        {
            // ScrollChange uses plain System.EventHandler rather than a dedicated handler type.
            // Handlers receive the usual sender and EventArgs pair, and the event has no argument
            // class of its own.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_ScrollChangeEvent += value; }
            // Removal from _DViewProEvents_ScrollChangeEvent runs under the same instance lock as
            // the add. A remove on one thread cannot interleave with an add on another and lose a
            // handler.
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_ScrollChangeEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewFont.  
        /// </summary>
        public event _DViewProEvents_NewFontEventHandler NewFont
        {
            // NewFont forwards subscriptions to _DViewProEvents_NewFontEvent. The delegate field
            // holds every registered handler in subscription order, and a multicast invoke calls
            // them in that order.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewFontEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewFontEvent -= value; }
        }

        /// <summary>
        /// Raise Event for DragAndDropMouseUp.  
        /// </summary>
        public event _DViewProEvents_DragAndDropMouseUpEventHandler DragAndDropMouseUp
        {
            // DragAndDropMouseUp registration only updates the backing field. Nothing happens at
            // the ActiveX level when a handler is added or removed here.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_DragAndDropMouseUpEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_DragAndDropMouseUpEvent -= value; }
        }

        /// <summary>
        /// Raise Event for UpdateDocument.  
        /// </summary>
        public event System.EventHandler UpdateDocument
        {
            // UpdateDocument, like ScrollChange, is typed as System.EventHandler, so handlers get
            // no event-specific data beyond sender and EventArgs.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_UpdateDocumentEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_UpdateDocumentEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewObjectAfter.  
        /// </summary>
        public event _DViewProEvents_NewObjectAfterEventHandler NewObjectAfter
        {
            // NewObjectAfter and NewObject below keep separate backing fields. Subscribing to one
            // does not subscribe to the other, and each needs its own handler.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewObjectAfterEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewObjectAfterEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewObject.  
        /// </summary>
        public event _DViewProEvents_NewObjectEventHandler NewObject
        {
            // Handlers added here go only to _DViewProEvents_NewObjectEvent and are unaffected by
            // subscriptions to NewObjectAfter.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewObjectEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewObjectEvent -= value; }
        }

        /// <summary>
        /// Raise Event for PrintDialogAfter.  
        /// </summary>
        public event _DViewProEvents_PrintDialogAfterEventHandler PrintDialogAfter
        {
            // PrintDialogAfter uses its own handler delegate type. A handler written for
            // System.EventHandler cannot be attached without a matching signature.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_PrintDialogAfterEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_PrintDialogAfterEvent -= value; }
        }

        /// <summary>
        /// Raise Event for PrintAbort.  
        /// </summary>
        public event System.EventHandler PrintAbort
        {
            // PrintAbort is typed as System.EventHandler and stores handlers in
            // _DViewProEvents_PrintAbortEvent.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_PrintAbortEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_PrintAbortEvent -= value; }
        }

        /// <summary>
        /// Raise Event for ObjectPositionAfter.  
        /// </summary>
        public event _DViewProEvents_ObjectPositionAfterEventHandler ObjectPositionAfter
        {
            // ObjectPositionAfter registration follows the same synchronized add pattern. Adding
            // the same handler twice makes it run twice per raise.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_ObjectPositionAfterEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_ObjectPositionAfterEvent -= value; }
        }

        /// <summary>
        /// Raise Event for ScriptMessage.  
        /// </summary>
        public event _DViewProEvents_ScriptMessageEventHandler ScriptMessage
        {
            // ScriptMessage handlers are kept in _DViewProEvents_ScriptMessageEvent and must match
            // _DViewProEvents_ScriptMessageEventHandler.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_ScriptMessageEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_ScriptMessageEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewTableCellRTF.  
        /// </summary>
        public event _DViewProEvents_NewTableCellRTFEventHandler NewTableCellRTF
        {
            // NewTableCellRTF and NewTableCell further down are distinct events with distinct
            // fields and handler types. A handler attached to one is never stored in the other.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewTableCellRTFEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewTableCellRTFEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewLineRTF.  
        /// </summary>
        public event _DViewProEvents_NewLineRTFEventHandler NewLineRTF
        {
            // NewLineRTF forwards to _DViewProEvents_NewLineRTFEvent under the instance lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewLineRTFEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewLineRTFEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewPageAfter.  
        /// </summary>
        public event _DViewProEvents_NewPageAfterEventHandler NewPageAfter
        {
            // NewPageAfter and NewPageBefore keep independent backing fields, so each must be
            // subscribed separately.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewPageAfterEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewPageAfterEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewPageBefore.  
        /// </summary>
        public event _DViewProEvents_NewPageBeforeEventHandler NewPageBefore
        {
            // Adding to NewPageBefore combines value into _DViewProEvents_NewPageBeforeEvent. A
            // null field plus one handler yields a single-entry delegate.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewPageBeforeEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewPageBeforeEvent -= value; }
        }

        /// <summary>
        /// Raise Event for MouseEvent.  
        /// </summary>
        public event _DViewProEvents_MouseEventEventHandler MouseEvent
        {
            // MouseEvent keeps its handlers in a field separate from MouseSelect and from the
            // inherited Control mouse events, so subscribing here does not attach to either.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_MouseEventEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_MouseEventEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewPrintPageAfter.  
        /// </summary>
        public event _DViewProEvents_NewPrintPageAfterEventHandler NewPrintPageAfter
        {
            // NewPrintPageAfter uses the event-specific delegate type
            // _DViewProEvents_NewPrintPageAfterEventHandler.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewPrintPageAfterEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewPrintPageAfterEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewPrintPage.  
        /// </summary>
        public event _DViewProEvents_NewPrintPageEventHandler NewPrintPage
        {
            // NewPrintPage handlers are combined into _DViewProEvents_NewPrintPageEvent, separate
            // from the After variant above.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewPrintPageEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewPrintPageEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewPrintJobAfter.  
        /// </summary>
        public event System.EventHandler NewPrintJobAfter
        {
            // NewPrintJobAfter is a System.EventHandler event, as are NewPrintJob and PrintAbort,
            // and carries no custom argument type.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewPrintJobAfterEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewPrintJobAfterEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewPrintJob.  
        /// </summary>
        public event System.EventHandler NewPrintJob
        {
            // NewPrintJob stores its handlers in _DViewProEvents_NewPrintJobEvent under the same
            // instance lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewPrintJobEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewPrintJobEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewPolyPoint.  
        /// </summary>
        public event _DViewProEvents_NewPolyPointEventHandler NewPolyPoint
        {
            // NewPolyPoint forwards to _DViewProEvents_NewPolyPointEvent with its own handler
            // type.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewPolyPointEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewPolyPointEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewTableCell.  
        /// </summary>
        public event _DViewProEvents_NewTableCellEventHandler NewTableCell
        {
            // NewTableCell and NewTableCellAfter each keep their own delegate field.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewTableCellEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewTableCellEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewTableCellAfter.  
        /// </summary>
        public event _DViewProEvents_NewTableCellAfterEventHandler NewTableCellAfter
        {
            // Subscribing to NewTableCellAfter adds only to
            // _DViewProEvents_NewTableCellAfterEvent.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewTableCellAfterEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewTableCellAfterEvent -= value; }
        }

        /// <summary>
        /// Raise Event for NewParagraphLine.  
        /// </summary>
        public event _DViewProEvents_NewParagraphLineEventHandler NewParagraphLine
        {
            // NewParagraphLine handlers are combined into _DViewProEvents_NewParagraphLineEvent.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_NewParagraphLineEvent += value; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_NewParagraphLineEvent -= value; }
        }

        /// <summary>
        /// Raise Event for Error.  
        /// </summary>
        public event _DViewProEvents_ErrorEventHandler Error
        {
            // The Error event keeps its handlers in _DViewProEvents_ErrorEvent, typed as
            // _DViewProEvents_ErrorEventHandler, separate from every other event in the class.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add { _DViewProEvents_ErrorEvent += value; }
            // Removing the final Error handler returns the field to null, just as for the other
            // events.
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove { _DViewProEvents_ErrorEvent -= value; }
        }
	
		/// <summary>
		/// DesignerSerializationVisibility.Hidden stops the Windows Forms designer from writing
		/// this property into generated initialization code. Any value must be assigned in code at
		/// run time, once ocx is set. DispIdAttribute(84) gives the property the dispatch
		/// identifier 84 for COM.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(84)]
		public virtual string ObjectFontName
		{
			// The getter has no caching or conversion and returns whatever the ActiveX object
			// reports at the moment of the call.
			get 
			{
				// A null ocx means there is no object to read from. The exception names
				// "ObjectFontName" and PropertyGet, so the failure identifies which property and
				// which direction were attempted.
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectFontName", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				// The string comes straight from ocx.ObjectFontName, so repeated reads reflect any
				// change the control made in between.
				return this.ocx.ObjectFontName; 
			}
			// The setter mirrors the getter's guard but reports PropertySet, which lets a caller
			// tell a failed write from a failed read.
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectFontName", 
						AxHost.ActiveXInvokeKind.PropertySet);
				// The assignment goes directly to the ActiveX object. Nothing is stored in the
				// wrapper, so a later get reads back whatever the control kept.
				this.ocx.ObjectFontName  = value; 
			}
		}
		
		/// <summary>
		/// Hidden from designer serialization and tagged with dispatch id 85. Like every property
		/// below, it must be assigned in code rather than through the designer's generated code.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(85)]
		public virtual string TableAttribute
		{
			get 
			{
				// Throws with the name "TableAttribute" and PropertyGet when ocx is null, instead
				// of letting a NullReferenceException escape.
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"TableAttribute", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.TableAttribute; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"TableAttribute", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.TableAttribute  = value; 
			}
		}
		
		/// <summary>
		/// TableRow is a string property with dispatch id 86, forwarded unchanged to ocx.TableRow.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(86)]
		public virtual string TableRow
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"TableRow", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.TableRow; 
			}
			set 
			{
				// The write is rejected with PropertySet while ocx is null, so no value is
				// remembered for later.
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"TableRow", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.TableRow  = value; 
			}
		}
		
		/// <summary>
		/// TableRowRTF forwards to ocx.TableRowRTF. It is a separate member from TableRow, so
		/// setting one does not set the other within this wrapper.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(87)]
		public virtual string TableRowRTF
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"TableRowRTF", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.TableRowRTF; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"TableRowRTF", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.TableRowRTF  = value; 
			}
		}
		
		/// <summary>
		/// CalcTableRow forwards to ocx.CalcTableRow with dispatch id 88, using the same null
		/// guard.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(88)]
		public virtual string CalcTableRow
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"CalcTableRow", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.CalcTableRow; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"CalcTableRow", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.CalcTableRow  = value; 
			}
		}
		
		/// <summary>
		/// CalcTableRowRTF, dispatch id 89, is distinct from CalcTableRow above and forwards to its
		/// own ocx member.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(89)]
		public virtual string CalcTableRowRTF
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"CalcTableRowRTF", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.CalcTableRowRTF; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"CalcTableRowRTF", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.CalcTableRowRTF  = value; 
			}
		}
		
		/// <summary>
		/// ObjectAdjustVert is a float. Values pass through to ocx.ObjectAdjustVert with no range
		/// checking in the wrapper.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(90)]
		public virtual float ObjectAdjustVert
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectAdjustVert", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.ObjectAdjustVert; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectAdjustVert", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.ObjectAdjustVert  = value; 
			}
		}
		
		/// <summary>
		/// W is an int with dispatch id 269. Its getter and setter only forward to ocx.W after the
		/// null check.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(269)]
		public virtual int W
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"W", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.W; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"W", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.W  = value; 
			}
		}
		
		/// <summary>
		/// H forwards to ocx.H in the same way, with dispatch id 270.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(270)]
		public virtual int H
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"H", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.H; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"H", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.H  = value; 
			}
		}
		
		/// <summary>
		/// X1, Y1, X2 and Y2 are four separate int properties with consecutive dispatch ids 271 to
		/// 274. Each forwards to the same-named ocx member, and setting one does not touch the
		/// others here.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(271)]
		public virtual int X1
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"X1", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.X1; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"X1", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.X1  = value; 
			}
		}
		
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(272)]
		public virtual int Y1
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"Y1", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.Y1; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"Y1", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.Y1  = value; 
			}
		}
		
		/// <summary>
		/// X2 forwards to ocx.X2 under the same guard.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(273)]
		public virtual int X2
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"X2", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.X2; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"X2", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.X2  = value; 
			}
		}
		
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(274)]
		public virtual int Y2
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"Y2", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.Y2; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"Y2", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.Y2  = value; 
			}
		}
		
		/// <summary>
		/// ObjectFlip is a short, so a caller holding an int must cast explicitly. An unchecked
		/// cast of 40000 gives -25536, which is then passed on unchanged.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(275)]
		public virtual short ObjectFlip
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectFlip", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.ObjectFlip; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectFlip", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.ObjectFlip  = value; 
			}
		}
		
		/// <summary>
		/// RefX and RefY below are independent int properties forwarding to ocx.RefX and ocx.RefY.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(276)]
		public virtual int RefX
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"RefX", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.RefX; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"RefX", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.RefX  = value; 
			}
		}
		
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(277)]
		public virtual int RefY
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"RefY", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.RefY; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"RefY", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.RefY  = value; 
			}
		}
		
		/// <summary>
		/// ObjW, ObjH, ObjX and ObjY occupy dispatch ids 278 to 281. Each reads or writes only its
		/// own ocx member.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(278)]
		public virtual int ObjW
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjW", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.ObjW; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjW", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.ObjW  = value; 
			}
		}
		
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(279)]
		public virtual int ObjH
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjH", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.ObjH; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjH", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.ObjH  = value; 
			}
		}
		
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(280)]
		public virtual int ObjX
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjX", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.ObjX; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjX", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.ObjX  = value; 
			}
		}
		
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(281)]
		public virtual int ObjY
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjY", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.ObjY; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjY", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.ObjY  = value; 
			}
		}
		
		/// <summary>
		/// SubType is a short, like ObjectFlip, and is forwarded without validation.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(282)]
		public virtual short SubType
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"SubType", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.SubType; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"SubType", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.SubType  = value; 
			}
		}
		
		/// <summary>
		/// The wrapper is named CtlTag while the call goes to ocx.Tag. The string is stored on the
		/// ActiveX object, not in the object-typed Control.Tag that this class inherits, so the two
		/// never share a value.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(283)]
		public virtual string CtlTag
		{
			get 
			{
				// The exception reports "CtlTag", the wrapper's name, rather than the ocx member
				// name Tag.
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"CtlTag", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.Tag; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"CtlTag", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.Tag  = value; 
			}
		}
		
		/// <summary>
		/// DragBorder is a bool with dispatch id 284, forwarded directly to ocx.DragBorder.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(284)]
		public virtual bool DragBorder
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"DragBorder", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.DragBorder; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"DragBorder", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.DragBorder  = value; 
			}
		}
		
		/// <summary>
		/// ErrorDialogBox, dispatch id 301, is a bool passed straight through to
		/// ocx.ErrorDialogBox.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(301)]
		public virtual bool ErrorDialogBox
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ErrorDialogBox", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.ErrorDialogBox; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ErrorDialogBox", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.ErrorDialogBox  = value; 
			}
		}
				
		/// <summary>
		/// ObjectSelect uses the VIEWPR32Lib.enumObjectSelect type. A C# cast can produce an enum
		/// value outside its named members, and the setter forwards such a value without checking
		/// it.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(303)]
		public virtual VIEWPR32Lib.enumObjectSelect ObjectSelect
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectSelect", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.ObjectSelect; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectSelect", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.ObjectSelect  = value; 
			}
		}
		
		/// <summary>
		/// FontCharset is an int with dispatch id 320 and no range check in the wrapper.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(320)]
		public virtual int FontCharset
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"FontCharset", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.FontCharset; 
			}
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"FontCharset", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.FontCharset  = value; 
			}
		}
		
		/// <summary>
		/// ObjectRTL, dispatch id 321, is the last wrapped property. Because all these properties
		/// are virtual, a derived class that overrides one without calling the base member also
		/// skips its null check.
		/// </summary>
		[System.ComponentModel.DesignerSerializationVisibility(
		System.ComponentModel.DesignerSerializationVisibility.Hidden)]
		[System.Runtime.InteropServices.DispIdAttribute(321)]
		public virtual bool ObjectRTL
		{
			get 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectRTL", 
						AxHost.ActiveXInvokeKind.PropertyGet);
				return this.ocx.ObjectRTL; 
			}
			// Writing ObjectRTL throws with PropertySet while ocx is null. Otherwise the bool goes
			// straight to ocx.ObjectRTL.
			set 
			{
				if (ocx == null)
					throw new AxHost.InvalidActiveXStateException(
						"ObjectRTL", 
						AxHost.ActiveXInvokeKind.PropertySet);
				this.ocx.ObjectRTL  = value; 
			}
		}
}

	#endregion
}
