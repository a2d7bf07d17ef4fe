/*
 * Wraps a COM string-matching control so Windows Forms can host it, and declares handler delegates
 * and argument classes for grid events. AxvsFlexString derives from AxHost. AttachInterfaces
 * stores the created control's IvsFlexString interface in the ocx field, and the public properties
 * and methods forward their calls to that field. While ocx is null, Text falls back to the AxHost
 * text, and all other public properties and methods throw InvalidActiveXStateException, so the
 * control must exist before callers use them. Indexed match and tag members come in pairs: one
 * overload takes an explicit index, and the other omits it and reaches the interface through
 * reflection.
 */
namespace AxVSFlex6DAO
{
    using System;
    using System.ComponentModel;
    using System.Drawing.Design;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using VSFlex6DAO;


    /// <summary>
    /// ClsidAttribute gives AxHost the class id of the COM object to create, and it names the same
    /// id the constructor passes, so the two must change together. DefaultProperty makes Text the
    /// property the designer selects first.
    /// </summary>
    [DefaultProperty("Text")]
    [DesignTimeVisible(true)]
    [AxHost.ClsidAttribute("{c5de3f87-3376-11d2-baa4-04f205c10000}")]
    public class AxvsFlexString : AxHost
    {
        /// <summary>
        /// Stays null until AttachInterfaces succeeds. It is the only link to the live control, and
        /// the null check at the top of each wrapper member depends on that.
        /// </summary>
        private VSFlex6DAO.IvsFlexString ocx;

        /// <summary>
        /// The class id is passed without braces, the form AxHost's string constructor takes, and
        /// it matches the ClsidAttribute value on the class.
        /// </summary>
        public AxvsFlexString() : 
                base("c5de3f87-3376-11d2-baa4-04f205c10000")
        {
            // Registers About as the handler AxHost calls to show its About box, so asking for the
            // About box before the control exists ends in InvalidActiveXStateException thrown from
            // About.
            SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(About));
        }
        
        /// <summary>
        /// DispId(0) ties Text to the COM default member. Hidden serialization keeps the designer
        /// from writing the value into generated code, while Browsable(true) still lists it in the
        /// property grid.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0), Browsable(true)]
        public override string Text
        {
            get
            {
                // Reads from the control only when it exists and PropsValid reports its property
                // state usable. Otherwise the AxHost text is returned, so unlike the other
                // properties this getter does not throw when the control is absent.
                if (((ocx != null) 
                            && this.PropsValid()))
                {
                    return ocx.Text;
                }
                return base.Text;
            }
            set
            {
                // The base text is written first and on every call, so a value set before the
                // control exists is still kept by AxHost even though the control never receives
                // it. Once ocx is set, each assignment goes to both.
                base.Text = value;
                if ((ocx != null))
                {
                    ocx.Text = value;
                }
            }
        }
        
        /// <summary>
        /// Like every property below it, Version has no fallback. Both accessors throw while ocx is
        /// null and otherwise pass the value straight through with no checks or conversion.
        /// </summary>
        [DispId(1), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short Version
        {
            get
            {
                if ((ocx == null))
                {
                    // The exception names the member and the access kind. Getters report
                    // PropertyGet, setters report PropertySet, and the methods further down report
                    // MethodInvoke, so a caller can tell which access failed.
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Version;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Version = value;
            }
        }
        
        /// <summary>
        /// Pattern is handed to the control as a plain string, and any parsing, validation or
        /// matching happens inside the COM control rather than here.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(2)]
        public virtual string Pattern
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Pattern", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Pattern;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Pattern", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Pattern = value;
            }
        }
        
        /// <summary>
        /// Replace is forwarded as given, in the same way as Pattern. A null or empty string
        /// reaches the control unchanged.
        /// </summary>
        [DispId(3), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Replace
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Replace", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Replace;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Replace", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Replace = value;
            }
        }
        
        /// <summary>
        /// MatchCount can be written as well as read. The wrapper forwards writes unchanged, so the
        /// control decides what a written count does.
        /// </summary>
        [DispId(4), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int MatchCount
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MatchCount;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MatchCount = value;
            }
        }
        
        /// <summary>
        /// MatchIndex is forwarded both ways without range checks. An index outside the control's
        /// range is reported by the control, not by this wrapper.
        /// </summary>
        [DispId(5), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int MatchIndex
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MatchIndex;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MatchIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MatchIndex = value;
            }
        }
        
        /// <summary>
        /// TagCount mirrors MatchCount for tags and forwards reads and writes in the same way.
        /// </summary>
        [DispId(9), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int TagCount
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TagCount;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TagCount = value;
            }
        }
        
        /// <summary>
        /// TagIndex mirrors MatchIndex. It has no range check here, and its value passes through
        /// unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(10)]
        public virtual int TagIndex
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.TagIndex;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TagIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.TagIndex = value;
            }
        }
        
        /// <summary>
        /// Error and Soundex have only getters, so assigning either one fails at compile time
        /// instead of as a runtime COM error.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(14)]
        public virtual VSFlex6DAO.StringErrorSettings Error
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Error", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Error;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(15)]
        public virtual string Soundex
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Soundex", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Soundex;
            }
        }
        
        /// <summary>
        /// CaseSensitive crosses the interop boundary as a bool. Conversion to and from the COM
        /// boolean form is done by interop marshalling, not in this code.
        /// </summary>
        [DispId(16), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CaseSensitive
        {
            get
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CaseSensitive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.CaseSensitive;
            }
            set
            {
                if ((ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CaseSensitive", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.CaseSensitive = value;
            }
        }
        
        /// <summary>
        /// This is the form without an index. Instead of calling ocx.get_MatchStart directly, it
        /// builds a one-element argument array and invokes the interface method through reflection,
        /// so the optional index is treated as omitted.
        /// </summary>
        public virtual int get_MatchStart()
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MatchStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Missing.Value in the only parameter slot tells reflection the argument was left out,
            // so the parameter's declared default is used. The array length must equal the
            // method's parameter count, which is one here.
            object[] paramsArray = new object[] {
                    System.Reflection.Missing.Value};
            // GetMethod looks the method up by its exact name. If IvsFlexString ever declares a
            // second overload with this name, this lookup throws AmbiguousMatchException. If the
            // method is renamed, GetMethod returns null and Invoke throws NullReferenceException.
            System.Reflection.MethodInfo method = typeof(VSFlex6DAO.IvsFlexString).GetMethod("get_MatchStart");
            // Because the call goes through MethodInfo.Invoke, an exception thrown by the control
            // arrives wrapped in TargetInvocationException, whereas the indexed overload throws it
            // directly. The (int) cast unboxes the returned object.
            return ((int)(method.Invoke(ocx, paramsArray)));
        }
        
        /// <summary>
        /// This is the indexed form. It passes matchIndex as an object straight to the typed
        /// interface method, with no reflection and no check on the argument's type or range.
        /// </summary>
        public virtual int get_MatchStart(object matchIndex)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MatchStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // A direct interface call, so errors from the control surface unwrapped, unlike in the
            // parameterless overload above.
            return ocx.get_MatchStart(matchIndex);
        }
        
        /// <summary>
        /// Follows the same reflection pattern as the parameterless get_MatchStart, applied to
        /// match length.
        /// </summary>
        public virtual int get_MatchLength()
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MatchLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo method = typeof(VSFlex6DAO.IvsFlexString).GetMethod("get_MatchLength");
            return ((int)(method.Invoke(ocx, paramsArray)));
        }
        
        /// <summary>
        /// Typed counterpart of the reflection call above. The two overloads differ only in whether
        /// the index is supplied and in how exceptions reach the caller.
        /// </summary>
        public virtual int get_MatchLength(object matchIndex)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MatchLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_MatchLength(matchIndex);
        }
        
        /// <summary>
        /// Reads the match text through reflection with the index omitted. The (string) cast at the
        /// end accepts null, so a null result passes through instead of throwing.
        /// </summary>
        public virtual string get_MatchString()
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MatchString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo method = typeof(VSFlex6DAO.IvsFlexString).GetMethod("get_MatchString");
            return ((string)(method.Invoke(ocx, paramsArray)));
        }
        
        /// <summary>
        /// Indexed read of the match text, called directly on the interface with matchIndex passed
        /// as given.
        /// </summary>
        public virtual string get_MatchString(object matchIndex)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_MatchString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_MatchString(matchIndex);
        }
        
        /// <summary>
        /// This is the setter without an index. The value must still go in the second parameter
        /// slot, so the index slot is filled with Type.Missing.
        /// </summary>
        public virtual void set_MatchString(string pVal)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_MatchString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The order is index then value, the same order the two-argument overload passes to
            // ocx.set_MatchString. Type.Missing and Missing.Value are the same object, so this
            // marks the index as omitted just as in the getters.
            object[] paramsArray = new object[] {
                    Type.Missing,
                    pVal};
            // The name-based lookup behaves as described in get_MatchStart. The result of Invoke
            // is discarded because the interface setter returns nothing.
            System.Reflection.MethodInfo method = typeof(VSFlex6DAO.IvsFlexString).GetMethod("set_MatchString");
            method.Invoke(ocx, paramsArray);
        }
        
        /// <summary>
        /// Indexed setter. Both arguments go straight to the interface, in the same order the
        /// reflection overload builds its array.
        /// </summary>
        public virtual void set_MatchString(object matchIndex, string pVal)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_MatchString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_MatchString(matchIndex, pVal);
        }
        
        /// <summary>
        /// The tag members repeat the match members one for one. Parameterless overloads go through
        /// reflection with an omitted index, and indexed overloads call the interface directly.
        /// </summary>
        public virtual int get_TagStart()
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TagStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo method = typeof(VSFlex6DAO.IvsFlexString).GetMethod("get_TagStart");
            return ((int)(method.Invoke(ocx, paramsArray)));
        }
        
        /// <summary>
        /// Passes tagIndex through as an object with no type or range check, so the control alone
        /// decides whether the index is valid.
        /// </summary>
        public virtual int get_TagStart(object tagIndex)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TagStart", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_TagStart(tagIndex);
        }
        
        /// <summary>
        /// Same reflection pattern as get_TagStart. Errors from the control arrive wrapped in
        /// TargetInvocationException.
        /// </summary>
        public virtual int get_TagLength()
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TagLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo method = typeof(VSFlex6DAO.IvsFlexString).GetMethod("get_TagLength");
            return ((int)(method.Invoke(ocx, paramsArray)));
        }
        
        /// <summary>
        /// Direct typed call, so control errors surface unwrapped here.
        /// </summary>
        public virtual int get_TagLength(object tagIndex)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TagLength", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_TagLength(tagIndex);
        }
        
        /// <summary>
        /// Like get_MatchString, the (string) cast lets a null result pass through.
        /// </summary>
        public virtual string get_TagString()
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TagString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] paramsArray = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo method = typeof(VSFlex6DAO.IvsFlexString).GetMethod("get_TagString");
            return ((string)(method.Invoke(ocx, paramsArray)));
        }
        
        /// <summary>
        /// Indexed read of the tag text, forwarded as given.
        /// </summary>
        public virtual string get_TagString(object tagIndex)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_TagString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.get_TagString(tagIndex);
        }
        
        /// <summary>
        /// Mirrors set_MatchString. Type.Missing fills the index slot so that pVal lands in the
        /// second parameter.
        /// </summary>
        public virtual void set_TagString(string pVal)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_TagString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Keep this order of index first and value second. Swapping them would pass the string
            // as the index.
            object[] paramsArray = new object[] {
                    Type.Missing,
                    pVal};
            System.Reflection.MethodInfo method = typeof(VSFlex6DAO.IvsFlexString).GetMethod("set_TagString");
            method.Invoke(ocx, paramsArray);
        }
        
        /// <summary>
        /// Indexed tag setter, forwarded directly with arguments in interface order.
        /// </summary>
        public virtual void set_TagString(object tagIndex, string pVal)
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_TagString", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.set_TagString(tagIndex, pVal);
        }
        
        /// <summary>
        /// Forwards to the control's About method. This is also the method the About box delegate
        /// registered in the constructor reaches.
        /// </summary>
        public virtual void About()
        {
            if ((ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("About", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.About();
        }
        
        /// <summary>
        /// AxHost calls this override after it creates the control, so the wrapper can fetch and
        /// keep its interface.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // If the object from GetOcx does not implement IvsFlexString, the cast throws and
                // the empty catch absorbs it, leaving ocx null. Text then returns the base text,
                // and the other wrapper members throw InvalidActiveXStateException when used
                // instead of failing here.
                ocx = ((VSFlex6DAO.IvsFlexString)(GetOcx()));
            }
            catch (Exception )
            {
            }
        }
    }
    /// <summary>
    /// Delegate declarations
    /// </summary>
    public delegate void _IvsFlexGridEvents_AfterEditEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_AfterEditEvent e);

    /// <summary>
    /// Every handler delegate here has the shape (object sender, event class). AxvsFlexString
    /// neither declares nor raises events of these types.
    /// </summary>
    public delegate void _IvsFlexGridEvents_AfterMoveColumnEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_AfterMoveColumnEvent e);

    public delegate void _IvsFlexGridEvents_AfterRowColChangeEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_AfterRowColChangeEvent e);

    public delegate void _IvsFlexGridEvents_AfterSortEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_AfterSortEvent e);

    public delegate void _IvsFlexGridEvents_AfterUserResizeEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_AfterUserResizeEvent e);

    public delegate void _IvsFlexGridEvents_BeforeDataRefreshEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_BeforeDataRefreshEvent e);

    public delegate void _IvsFlexGridEvents_BeforeEditEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_BeforeEditEvent e);

    public delegate void _IvsFlexGridEvents_BeforeMouseDownEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_BeforeMouseDownEvent e);

    public delegate void _IvsFlexGridEvents_BeforeMoveColumnEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_BeforeMoveColumnEvent e);

    public delegate void _IvsFlexGridEvents_BeforePageBreakEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_BeforePageBreakEvent e);

    public delegate void _IvsFlexGridEvents_BeforeRowColChangeEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_BeforeRowColChangeEvent e);

    public delegate void _IvsFlexGridEvents_BeforeScrollTipEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_BeforeScrollTipEvent e);

    public delegate void _IvsFlexGridEvents_BeforeSortEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_BeforeSortEvent e);

    public delegate void _IvsFlexGridEvents_BeforeUserResizeEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_BeforeUserResizeEvent e);

    public delegate void _IvsFlexGridEvents_CellButtonClickEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_CellButtonClickEvent e);

    public delegate void _IvsFlexGridEvents_CompareEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_CompareEvent e);

    public delegate void _IvsFlexGridEvents_DrawCellEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_DrawCellEvent e);

    public delegate void _IvsFlexGridEvents_ErrorEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_ErrorEvent e);

    public delegate void _IvsFlexGridEvents_GetHeaderRowEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_GetHeaderRowEvent e);

    public delegate void _IvsFlexGridEvents_KeyDownEditEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_KeyDownEditEvent e);

    public delegate void _IvsFlexGridEvents_KeyDownEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_KeyDownEvent e);

    public delegate void _IvsFlexGridEvents_KeyPressEditEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_KeyPressEditEvent e);

    public delegate void _IvsFlexGridEvents_KeyPressEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_KeyPressEvent e);

    public delegate void _IvsFlexGridEvents_KeyUpEditEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_KeyUpEditEvent e);

    public delegate void _IvsFlexGridEvents_KeyUpEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_KeyUpEvent e);

    public delegate void _IvsFlexGridEvents_MouseDownEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_MouseDownEvent e);

    public delegate void _IvsFlexGridEvents_MouseMoveEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_MouseMoveEvent e);

    public delegate void _IvsFlexGridEvents_MouseUpEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_MouseUpEvent e);

    public delegate void _IvsFlexGridEvents_OLECompleteDragEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_OLECompleteDragEvent e);

    public delegate void _IvsFlexGridEvents_OLEDragDropEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_OLEDragDropEvent e);

    public delegate void _IvsFlexGridEvents_OLEDragOverEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_OLEDragOverEvent e);

    public delegate void _IvsFlexGridEvents_OLEGiveFeedbackEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_OLEGiveFeedbackEvent e);

    public delegate void _IvsFlexGridEvents_OLESetDataEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_OLESetDataEvent e);

    public delegate void _IvsFlexGridEvents_OLEStartDragEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_OLEStartDragEvent e);

    public delegate void _IvsFlexGridEvents_StartEditEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_StartEditEvent e);

    /// <summary>
    /// Each delegate's second parameter is the class with the matching name declared below, so
    /// renaming one means renaming both.
    /// </summary>
    public delegate void _IvsFlexGridEvents_ValidateEditEventHandler(object sender, AxVSFlex6DAO._IvsFlexGridEvents_ValidateEditEvent e);

    /// <summary>
    /// The event classes that the grid handlers take. Nothing here reads their arguments, so they
    /// carry none.
    /// </summary>
    public class _IvsFlexGridEvents_AfterEditEvent
    {
    }

    /// <summary>
    /// These classes have no members, so a handler receives only the sender and can tell events
    /// apart only by the delegate it was attached through.
    /// </summary>
    public class _IvsFlexGridEvents_AfterMoveColumnEvent
    {
    }

    public class _IvsFlexGridEvents_AfterRowColChangeEvent
    {
    }

    public class _IvsFlexGridEvents_AfterSortEvent
    {
    }

    public class _IvsFlexGridEvents_AfterUserResizeEvent
    {
    }

    public class _IvsFlexGridEvents_BeforeDataRefreshEvent
    {
    }

    public class _IvsFlexGridEvents_BeforeEditEvent
    {
    }

    public class _IvsFlexGridEvents_BeforeMouseDownEvent
    {
    }

    public class _IvsFlexGridEvents_BeforeMoveColumnEvent
    {
    }

    public class _IvsFlexGridEvents_BeforePageBreakEvent
    {
    }

    public class _IvsFlexGridEvents_BeforeRowColChangeEvent
    {
    }

    public class _IvsFlexGridEvents_BeforeScrollTipEvent
    {
    }

    public class _IvsFlexGridEvents_BeforeSortEvent
    {
    }

    public class _IvsFlexGridEvents_BeforeUserResizeEvent
    {
    }

    public class _IvsFlexGridEvents_CellButtonClickEvent
    {
    }

    public class _IvsFlexGridEvents_CompareEvent
    {
    }

    public class _IvsFlexGridEvents_DrawCellEvent
    {
    }

    public class _IvsFlexGridEvents_ErrorEvent
    {
    }

    public class _IvsFlexGridEvents_GetHeaderRowEvent
    {
    }

    public class _IvsFlexGridEvents_KeyDownEditEvent
    {
    }

    public class _IvsFlexGridEvents_KeyDownEvent
    {
    }

    public class _IvsFlexGridEvents_KeyPressEditEvent
    {
    }

    public class _IvsFlexGridEvents_KeyPressEvent
    {
    }

    public class _IvsFlexGridEvents_KeyUpEditEvent
    {
    }

    public class _IvsFlexGridEvents_KeyUpEvent
    {
    }

    public class _IvsFlexGridEvents_MouseDownEvent
    {
    }

    public class _IvsFlexGridEvents_MouseMoveEvent
    {
    }

    public class _IvsFlexGridEvents_MouseUpEvent
    {
    }

    public class _IvsFlexGridEvents_OLECompleteDragEvent
    {
    }

    public class _IvsFlexGridEvents_OLEDragDropEvent
    {
    }

    public class _IvsFlexGridEvents_OLEDragOverEvent
    {
    }

    public class _IvsFlexGridEvents_OLEGiveFeedbackEvent
    {
    }

    public class _IvsFlexGridEvents_OLESetDataEvent
    {
    }

    public class _IvsFlexGridEvents_OLEStartDragEvent
    {
    }

    public class _IvsFlexGridEvents_StartEditEvent
    {
    }

    /// <summary>
    /// The delegate signatures name these classes directly, so adding properties to one of them
    /// makes those properties visible to its handlers without any change to the delegate.
    /// </summary>
    public class _IvsFlexGridEvents_ValidateEditEvent
    {
    }
}
