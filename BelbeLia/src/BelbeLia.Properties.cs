// The properties and types that the wrappers (AxBelbeLia) use of the indicator controls and the type library lacks.
namespace BelbeLia
{
    public interface _DDBooleanEvents_Event { }
    public interface _DDKnobEvents_Event { }
    public interface _DDLEDMeterEvents_Event { }
    public interface _DDSlideEvents_Event { }
    /// <summary>
    /// DKnob adds nothing beyond _DDKnob, because its other base is empty. Code typed as DKnob can
    /// read and write every knob property declared below.
    /// </summary>
    public interface DKnob : _DDKnob, _DDKnobEvents_Event { }
    public interface DLEDMeter : _DDLEDMeter, _DDLEDMeterEvents_Event { }
    public interface DSlide : _DDSlide, _DDSlideEvents_Event { }
    /// <summary>
    /// DValuePairs adds no members to IDValuePairs but is still a separate type. An object that
    /// implements only IDValuePairs cannot be assigned to a DValuePairs variable.
    /// </summary>
    public interface DValuePairs : IDValuePairs { }
    /// <summary>
    /// DAxis, DPointer and TagBroker declare no members. Code holding one through these types can
    /// only store, pass or compare it, so the Axis, Pointer and TagBroker properties below treat
    /// them as opaque handles.
    /// </summary>
    public interface DAxis { }
    public interface DPointer { }
    public interface TagBroker { }
    public partial interface _DDBoolean
    {
        string Caption { get; set; }
        /// <summary>
        /// Colors in these interfaces are uint, so a color held in a signed int variable needs an
        /// explicit cast before it can be assigned.
        /// </summary>
        uint BackColor { get; set; }
        /// <summary>
        /// Font, OnFont and OffFont are all stdole.StdFont. Each takes a font object from that
        /// library, not a System.Drawing.Font.
        /// </summary>
        stdole.StdFont Font { get; set; }
        uint CaptionColor { get; set; }
        int Distance { get; set; }
        /// <summary>
        /// Orientation and SwitchOrientation share the enumDirection type, so a value read from one
        /// can be assigned to the other without conversion.
        /// </summary>
        enumDirection Orientation { get; set; }
        /// <summary>
        /// Style is a plain short, not an enum. The declaration itself puts no range on it.
        /// </summary>
        short Style { get; set; }
        enumDirection SwitchOrientation { get; set; }
        uint TextColor { get; set; }
        short ButtonNum { get; set; }
        bool StateText { get; set; }
        bool IndexText { get; set; }
        short IndexPosition { get; set; }
        enumCtrlMode ControlMode { get; set; }
        enumIndexDir IndexSequence { get; set; }
        bool RadioButton { get; set; }
        /// <summary>
        /// OnText, OnTextColor and OnFont pair with OffText, OffTextColor and OffFont. The two sets
        /// are interleaved, so check both sets when touching either one.
        /// </summary>
        string OnText { get; set; }
        string OffText { get; set; }
        uint OnTextColor { get; set; }
        stdole.StdFont OnFont { get; set; }
        stdole.StdFont OffFont { get; set; }
        uint OffTextColor { get; set; }
        enumBackStyle BackStyle { get; set; }
        uint TopColor { get; set; }
        /// <summary>
        /// Value is object, so callers must cast or convert what they read, because the declared
        /// type says nothing about what the control holds.
        /// </summary>
        object Value { get; set; }
        /// <summary>
        /// The four Link members appear on _DDBoolean, _DD7Segment and _DDLEDMeter but not on
        /// _DDKnob or _DDSlide. Code that sets link options cannot treat every control alike.
        /// </summary>
        string LinkItem { get; set; }
        enumLinkMode LinkMode { get; set; }
        int LinkTimeout { get; set; }
        string LinkTopic { get; set; }
        int UpdateInterval { get; set; }
        TagBroker TagBroker { get; set; }
        bool TagEnable { get; set; }
    }
    public partial interface _DD7Segment
    {
        uint BackColor { get; set; }
        uint ForeColor { get; set; }
        bool Blink { get; set; }
        /// <summary>
        /// Border is enumBorder here and on _DDLEDMeter, but bool on _DDKnob and _DDSlide. Shared
        /// code that sets Border must branch on the control type.
        /// </summary>
        enumBorder Border { get; set; }
        bool Declined { get; set; }
        /// <summary>
        /// DigitAfterPoint and DigitNumber are short, so counts above 32767 cannot be expressed.
        /// The interface sets no tighter bound.
        /// </summary>
        short DigitAfterPoint { get; set; }
        short DigitNumber { get; set; }
        bool PrefixedWithZero { get; set; }
        bool ShowUnusedSegment { get; set; }
        bool Signed { get; set; }
        bool TransparentBackground { get; set; }
        object Value { get; set; }
        string LinkItem { get; set; }
        string LinkTopic { get; set; }
        int LinkTimeout { get; set; }
        enumLinkMode LinkMode { get; set; }
        int UpdateInterval { get; set; }
        TagBroker TagBroker { get; set; }
        bool TagEnable { get; set; }
    }
    public partial interface _DDKnob
    {
        uint BackColor { get; set; }
        string Caption { get; set; }
        stdole.StdFont Font { get; set; }
        uint CaptionColor { get; set; }
        short PatternType { get; set; }
        short Style { get; set; }
        /// <summary>
        /// HighWarningEnable and LowWarningEnable are bool, while the matching HighWarningValue and
        /// LowWarningValue further down are object.
        /// </summary>
        bool HighWarningEnable { get; set; }
        bool LowWarningEnable { get; set; }
        enumBackStyle BackStyle { get; set; }
        bool Border { get; set; }
        bool DigitDisplay { get; set; }
        uint KnobColor { get; set; }
        DAxis Axis { get; set; }
        /// <summary>
        /// The eight pointers are separate named properties rather than an indexer. Code that
        /// visits every pointer has to name Pointer1 through Pointer8 one by one.
        /// </summary>
        DPointer Pointer1 { get; set; }
        DPointer Pointer2 { get; set; }
        DPointer Pointer3 { get; set; }
        DPointer Pointer4 { get; set; }
        DPointer Pointer5 { get; set; }
        DPointer Pointer6 { get; set; }
        DPointer Pointer7 { get; set; }
        DPointer Pointer8 { get; set; }
        object Value { get; set; }
        object HighWarningValue { get; set; }
        object LowWarningValue { get; set; }
        int UpdateInterval { get; set; }
        TagBroker TagBroker { get; set; }
        bool TagEnable { get; set; }
    }
    public partial interface _DDSlide
    {
        /// <summary>
        /// In this declaration _DDSlide has the knob's members, except that it has SlideBackColor
        /// where the knob has KnobColor, and it lacks the four warning members.
        /// </summary>
        uint BackColor { get; set; }
        string Caption { get; set; }
        stdole.StdFont Font { get; set; }
        short Style { get; set; }
        short PatternType { get; set; }
        uint CaptionColor { get; set; }
        enumBackStyle BackStyle { get; set; }
        uint SlideBackColor { get; set; }
        bool Border { get; set; }
        bool DigitDisplay { get; set; }
        DAxis Axis { get; set; }
        DPointer Pointer1 { get; set; }
        DPointer Pointer2 { get; set; }
        DPointer Pointer3 { get; set; }
        DPointer Pointer4 { get; set; }
        DPointer Pointer5 { get; set; }
        DPointer Pointer6 { get; set; }
        DPointer Pointer7 { get; set; }
        DPointer Pointer8 { get; set; }
        object Value { get; set; }
        int UpdateInterval { get; set; }
        TagBroker TagBroker { get; set; }
        bool TagEnable { get; set; }
    }
    public partial interface _DDLEDMeter
    {
        stdole.StdFont Font { get; set; }
        uint BackColor { get; set; }
        enumBorder Border { get; set; }
        short Divisions { get; set; }
        uint FillColor { get; set; }
        string Label { get; set; }
        uint TextColor { get; set; }
        /// <summary>
        /// Direction is a plain short here, unlike the enumDirection type used for the boolean
        /// control's Orientation.
        /// </summary>
        short Direction { get; set; }
        bool TickRightBottom { get; set; }
        bool TickLeftAbove { get; set; }
        /// <summary>
        /// MaxValue, MinValue and Value are all object. Comparing them means converting each to a
        /// common numeric type first, since object has no ordering operators.
        /// </summary>
        object MaxValue { get; set; }
        object MinValue { get; set; }
        object Value { get; set; }
        string LinkItem { get; set; }
        enumLinkMode LinkMode { get; set; }
        int LinkTimeout { get; set; }
        string LinkTopic { get; set; }
        int UpdateInterval { get; set; }
        TagBroker TagBroker { get; set; }
        bool TagEnable { get; set; }
    }
    public partial class DKnobClass
    {
        /// <summary>
        /// Each property is extern with no body, so its accessors are supplied outside this C#
        /// code, and virtual lets a derived class override them. The list matches _DDKnob member
        /// for member, so a property added to one needs a twin in the other.
        /// </summary>
        public virtual extern uint BackColor { get; set; }
        public virtual extern string Caption { get; set; }
        public virtual extern stdole.StdFont Font { get; set; }
        public virtual extern uint CaptionColor { get; set; }
        public virtual extern short PatternType { get; set; }
        public virtual extern short Style { get; set; }
        public virtual extern bool HighWarningEnable { get; set; }
        public virtual extern bool LowWarningEnable { get; set; }
        public virtual extern enumBackStyle BackStyle { get; set; }
        public virtual extern bool Border { get; set; }
        public virtual extern bool DigitDisplay { get; set; }
        public virtual extern uint KnobColor { get; set; }
        /// <summary>
        /// Axis and the pointers are typed as member-less interfaces, so any object implementing
        /// DAxis or DPointer satisfies the declared type.
        /// </summary>
        public virtual extern DAxis Axis { get; set; }
        public virtual extern DPointer Pointer1 { get; set; }
        public virtual extern DPointer Pointer2 { get; set; }
        public virtual extern DPointer Pointer3 { get; set; }
        public virtual extern DPointer Pointer4 { get; set; }
        public virtual extern DPointer Pointer5 { get; set; }
        public virtual extern DPointer Pointer6 { get; set; }
        public virtual extern DPointer Pointer7 { get; set; }
        public virtual extern DPointer Pointer8 { get; set; }
        public virtual extern object Value { get; set; }
        public virtual extern object HighWarningValue { get; set; }
        public virtual extern object LowWarningValue { get; set; }
        public virtual extern int UpdateInterval { get; set; }
        public virtual extern TagBroker TagBroker { get; set; }
        public virtual extern bool TagEnable { get; set; }
    }
    public partial class DSlideClass
    {
        /// <summary>
        /// DSlideClass matches _DDSlide member for member and in the same order. The same extern
        /// and virtual rules apply as for DKnobClass.
        /// </summary>
        public virtual extern uint BackColor { get; set; }
        public virtual extern string Caption { get; set; }
        public virtual extern stdole.StdFont Font { get; set; }
        public virtual extern short Style { get; set; }
        public virtual extern short PatternType { get; set; }
        public virtual extern uint CaptionColor { get; set; }
        public virtual extern enumBackStyle BackStyle { get; set; }
        public virtual extern uint SlideBackColor { get; set; }
        public virtual extern bool Border { get; set; }
        public virtual extern bool DigitDisplay { get; set; }
        public virtual extern DAxis Axis { get; set; }
        public virtual extern DPointer Pointer1 { get; set; }
        public virtual extern DPointer Pointer2 { get; set; }
        public virtual extern DPointer Pointer3 { get; set; }
        public virtual extern DPointer Pointer4 { get; set; }
        public virtual extern DPointer Pointer5 { get; set; }
        public virtual extern DPointer Pointer6 { get; set; }
        public virtual extern DPointer Pointer7 { get; set; }
        public virtual extern DPointer Pointer8 { get; set; }
        public virtual extern object Value { get; set; }
        public virtual extern int UpdateInterval { get; set; }
        public virtual extern TagBroker TagBroker { get; set; }
        public virtual extern bool TagEnable { get; set; }
    }
    public partial class DLEDMeterClass
    {
        /// <summary>
        /// DLEDMeterClass matches _DDLEDMeter member for member, including the four Link members
        /// that the knob and slide classes lack.
        /// </summary>
        public virtual extern stdole.StdFont Font { get; set; }
        public virtual extern uint BackColor { get; set; }
        public virtual extern enumBorder Border { get; set; }
        public virtual extern short Divisions { get; set; }
        public virtual extern uint FillColor { get; set; }
        public virtual extern string Label { get; set; }
        public virtual extern uint TextColor { get; set; }
        public virtual extern short Direction { get; set; }
        public virtual extern bool TickRightBottom { get; set; }
        public virtual extern bool TickLeftAbove { get; set; }
        public virtual extern object MaxValue { get; set; }
        public virtual extern object MinValue { get; set; }
        public virtual extern object Value { get; set; }
        public virtual extern string LinkItem { get; set; }
        public virtual extern enumLinkMode LinkMode { get; set; }
        public virtual extern int LinkTimeout { get; set; }
        public virtual extern string LinkTopic { get; set; }
        public virtual extern int UpdateInterval { get; set; }
        public virtual extern TagBroker TagBroker { get; set; }
        public virtual extern bool TagEnable { get; set; }
    }
}
