/*
 * Holds the argument values for plot-control callbacks, one class per callback, in three families:
 * IiPlotX and IiXYPlotX, whose classes repeat the same shapes, and six IiScopeX classes carrying
 * only key and mouse values. No class declares a base type, a method or a parameterless
 * constructor, so every object is built fully populated by one constructor call. Nothing is
 * checked, converted or derived on the way in: ints, shorts, doubles, enum values and string
 * references land in the fields exactly as given. Afterwards the fields stay public and writable,
 * so whoever holds the reference can read or replace any value.
 */
namespace AxiPlotLibrary
{
    // The event objects the delegates in PlotEventHandlers.cs carry. Each holds the callback's
    // arguments as public fields, set by its constructor in the order the multicasters pass them;
    // a multicaster reads the by-reference ones back after the raise.

    public class IiPlotXEvents_OnBeforeToolBarButtonClickEvent
    {
        /// <summary>
        /// index, buttonType and cancel are plain public fields, not properties, so any holder of
        /// the object can overwrite them at any time; no setter runs, nothing is validated and
        /// nothing is notified of the write.
        /// </summary>
        public int index;
        /// <summary>
        /// The type comes from the iPlotLibrary namespace, so this class only compiles where that
        /// library is referenced; C# lets any integer be cast to an enum, so a value outside its
        /// named members is stored here unchanged.
        /// </summary>
        public iPlotLibrary.TxiPlotToolBarButtonType buttonType;
        /// <summary>
        /// cancel starts as whatever the caller passed, not as false; a handler that never assigns
        /// it leaves that incoming value in place for anyone who reads the object afterwards.
        /// </summary>
        public bool cancel;

        /// <summary>
        /// Each parameter has the same name as its field, so the body has to write this.index and
        /// so on; without the this. prefix each line would assign a parameter to itself and every
        /// field would keep its default value.
        /// </summary>
        public IiPlotXEvents_OnBeforeToolBarButtonClickEvent(int index, iPlotLibrary.TxiPlotToolBarButtonType buttonType, bool cancel)
        {
            this.index = index;
            this.buttonType = buttonType;
            this.cancel = cancel;
        }
    }

    public class IiPlotXEvents_OnYAxisMinSpanChangeFinishedEvent
    {
        /// <summary>
        /// Old and new min/span pairs sit side by side with no comparison made: oldMin 0, oldSpan
        /// 100, newMin 0, newSpan 100 is stored as four doubles even though nothing differs, so a
        /// reader wanting to skip unchanged values has to compare them itself.
        /// </summary>
        public int index;
        public double oldMin;
        public double oldSpan;
        public double newMin;
        public double newSpan;

        /// <summary>
        /// No range check is made, so a zero or negative span, NaN or infinity is stored as passed.
        /// All four doubles share one type, so swapping oldSpan and newMin at a call site compiles
        /// silently and puts each value in the other's field.
        /// </summary>
        public IiPlotXEvents_OnYAxisMinSpanChangeFinishedEvent(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            this.index = index;
            this.oldMin = oldMin;
            this.oldSpan = oldSpan;
            this.newMin = newMin;
            this.newSpan = newSpan;
        }
    }

    public class IiPlotXEvents_OnXAxisMinSpanChangeFinishedEvent
    {
        /// <summary>
        /// Same five fields as the Y-axis finished class above, but a distinct type with no shared
        /// base or interface, so code that treats both has to handle each type on its own.
        /// </summary>
        public int index;
        public double oldMin;
        public double oldSpan;
        public double newMin;
        public double newSpan;

        /// <summary>
        /// Only min and span are stored; no end value is derived, so a reader needing their sum has
        /// to compute it, e.g. newMin 10 with newSpan 5 gives 15.
        /// </summary>
        public IiPlotXEvents_OnXAxisMinSpanChangeFinishedEvent(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            this.index = index;
            this.oldMin = oldMin;
            this.oldSpan = oldSpan;
            this.newMin = newMin;
            this.newSpan = newSpan;
        }
    }

    public class IiPlotXEvents_OnMouseMoveAnnotationEvent
    {
        /// <summary>
        /// index is stored with no bounds check, so -1 or a number larger than any list in use is
        /// kept without complaint; the class attaches no meaning to it.
        /// </summary>
        public int index;
        /// <summary>
        /// shift is a 16-bit short rather than an enum, so the object gives its value no meaning
        /// and keeps it unchanged, e.g. 0 stays 0 and 5 stays 5.
        /// </summary>
        public short shift;
        /// <summary>
        /// x and y are ints taken exactly as passed; no conversion between coordinate systems
        /// happens here, so they keep whatever origin and units the caller used.
        /// </summary>
        public int x;
        public int y;

        /// <summary>
        /// Mouse-move classes take no button argument, unlike the mouse-up and mouse-down classes
        /// below, so the parameter list is index, shift, x, y and nothing more.
        /// </summary>
        public IiPlotXEvents_OnMouseMoveAnnotationEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseMoveDataCursorEvent
    {
        /// <summary>
        /// Field layout is the same as the other mouse-move element classes; since they share no
        /// base type, a helper reading x and y from any of them needs a separate overload or branch
        /// per class.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// x and y are adjacent int parameters, so a call passing them in swapped order compiles
        /// and stores the vertical value in x; the constructor has no way to tell.
        /// </summary>
        public IiPlotXEvents_OnMouseMoveDataCursorEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseMoveLimitEvent
    {
        /// <summary>
        /// The fields are writable and the object is a class, so it travels by reference: if one
        /// instance reaches several handlers, a value written to x by one is what the next reads.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// The four assignments have no effect on each other, so their order in the body does not
        /// matter; the parameter order does, since existing calls bind arguments by position.
        /// </summary>
        public IiPlotXEvents_OnMouseMoveLimitEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseMoveChannelEvent
    {
        /// <summary>
        /// No Equals or GetHashCode override, so two objects holding the same index, shift, x and y
        /// still compare unequal, as equality falls back to reference identity.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// Each construction yields a new object; nothing is cached or reused here, so two moves to
        /// (10, 20) give two separate instances with identical fields.
        /// </summary>
        public IiPlotXEvents_OnMouseMoveChannelEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseMoveLegendEvent
    {
        /// <summary>
        /// No ToString override either, so logging the object prints only its type name; the fields
        /// have to be logged one by one to see the index and position.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// Declaring this constructor removes the implicit parameterless one, so every instance has
        /// to be built with all four values; there is no way to create an empty one through this
        /// class and fill it later.
        /// </summary>
        public IiPlotXEvents_OnMouseMoveLegendEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseMoveDataViewEvent
    {
        /// <summary>
        /// Only index, shift and position are carried; no timestamp or reference to a raising
        /// control is stored, so nothing inside the object itself says where or when it came from.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// short and int are value types, so each assignment copies the number; changing the
        /// caller's variables after construction has no effect on this object.
        /// </summary>
        public IiPlotXEvents_OnMouseMoveDataViewEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseMoveYAxisEvent
    {
        /// <summary>
        /// index is the only field that separates this class from the bare mouse-move class further
        /// down, which holds just shift, x and y.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// Negative coordinates are accepted: x -5 is stored as -5, since no clamp to zero or to
        /// any size is applied.
        /// </summary>
        public IiPlotXEvents_OnMouseMoveYAxisEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseMoveXAxisEvent
    {
        /// <summary>
        /// Same four fields as the Y-axis mouse-move class; neither type converts to the other, so
        /// a handler meant for both has to be written against each separately.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// Parameters and fields line up one to one in name and order, which keeps the this.
        /// assignments easy to check against the parameter list.
        /// </summary>
        public IiPlotXEvents_OnMouseMoveXAxisEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseUpAnnotationEvent
    {
        /// <summary>
        /// Mouse-up classes add a button field ahead of shift, giving five values in the order
        /// index, button, shift, x, y.
        /// </summary>
        public int index;
        /// <summary>
        /// button and shift are both short and sit next to each other in the parameter list, so a
        /// call with the two swapped still compiles and stores each in the other's field.
        /// </summary>
        public short button;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// button is kept as passed, including 0 or a negative short, because nothing here maps it
        /// onto a fixed set of values.
        /// </summary>
        public IiPlotXEvents_OnMouseUpAnnotationEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseUpDataCursorEvent
    {
        /// <summary>
        /// A handler may rewrite x and y; any later reader of this same instance then sees the
        /// rewritten values, not the ones the constructor stored.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// The constructor is the only code in the class that sets the fields, and it only copies;
        /// no other method exists that could change them.
        /// </summary>
        public IiPlotXEvents_OnMouseUpDataCursorEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseUpLimitEvent
    {
        /// <summary>
        /// Shaped like the mouse-down Limit class further down, yet a separate type; nothing here
        /// links an up object to an earlier down object, so any matching has to compare fields such
        /// as index.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// All five fields are set here, but none is readonly, so these values are only the
        /// starting state of the object.
        /// </summary>
        public IiPlotXEvents_OnMouseUpLimitEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseUpChannelEvent
    {
        /// <summary>
        /// index is a plain int to this class, with no range attached; 0, 7 and -1 are all stored
        /// the same way.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// Button, shift and both coordinates are copied after index, in the same order the
        /// parameters are declared.
        /// </summary>
        public IiPlotXEvents_OnMouseUpChannelEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseUpLegendEvent
    {
        /// <summary>
        /// Nothing ties x and y to any bounds: a position such as (100000, -3) is stored exactly as
        /// given.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// The body is five assignments of value types and nothing else, so building the object
        /// cannot throw for any argument values.
        /// </summary>
        public IiPlotXEvents_OnMouseUpLegendEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseUpDataViewEvent
    {
        /// <summary>
        /// Being fields rather than properties, reads and writes carry no code: there is no hook
        /// that runs when a handler changes button or shift.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// Arguments bind by position; a call site naming them, e.g. button: 1, shift: 0, keeps the
        /// two adjacent shorts from being crossed.
        /// </summary>
        public IiPlotXEvents_OnMouseUpDataViewEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseUpYAxisEvent
    {
        /// <summary>
        /// Layout identical to the other mouse-up element classes, so copying values between them
        /// is a field-by-field job with no helper in this class.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseUpYAxisEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseUpXAxisEvent
    {
        /// <summary>
        /// Holds the same five values as the Y-axis mouse-up class above; only the type name
        /// distinguishes the two.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseUpXAxisEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseDownAnnotationEvent
    {
        /// <summary>
        /// Mouse-down classes hold the same five fields, in the same order, as the mouse-up classes
        /// above; the type name is the only difference between an up object and a down object.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// button is stored as given; nothing checks it against the button value held by any other
        /// object.
        /// </summary>
        public IiPlotXEvents_OnMouseDownAnnotationEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseDownDataCursorEvent
    {
        /// <summary>
        /// index, button, shift, x and y are independent of each other; no field is computed from
        /// another, so each can be changed alone without breaking a relation between them.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseDownDataCursorEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseDownLimitEvent
    {
        /// <summary>
        /// The only constructor requires all five values, so a zero in any field came from the
        /// caller rather than from a default.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseDownLimitEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseDownChannelEvent
    {
        /// <summary>
        /// x and y stay in whatever units the caller used; the class performs no scaling, e.g. x
        /// 120 remains 120.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseDownChannelEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseDownLegendEvent
    {
        /// <summary>
        /// The field set matches the mouse-down Channel class just above; the two are told apart
        /// only by type.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseDownLegendEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseDownDataViewEvent
    {
        /// <summary>
        /// There are no nested objects, so these five value-type fields are the whole state;
        /// holding the reference keeps all of them together.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseDownDataViewEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseDownYAxisEvent
    {
        /// <summary>
        /// Like every class here, no base type is declared, so it derives straight from object and
        /// inherits only object's members.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseDownYAxisEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseDownXAxisEvent
    {
        /// <summary>
        /// Last of the mouse-down element classes in this family; its constructor follows the
        /// index, button, shift, x, y order shared by the whole group.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseDownXAxisEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnToolBarButtonClickEvent
    {
        /// <summary>
        /// Unlike the before-click class at the top, there is no cancel field: only index and
        /// buttonType are kept.
        /// </summary>
        public int index;
        public iPlotLibrary.TxiPlotToolBarButtonType buttonType;

        /// <summary>
        /// buttonType is stored as passed, so an enum value outside the named members, which a cast
        /// can produce, is kept unchanged.
        /// </summary>
        public IiPlotXEvents_OnToolBarButtonClickEvent(int index, iPlotLibrary.TxiPlotToolBarButtonType buttonType)
        {
            this.index = index;
            this.buttonType = buttonType;
        }
    }

    public class IiPlotXEvents_OnToolBarCustomizeHintEvent
    {
        /// <summary>
        /// aText refers to a string, which is immutable, so a handler cannot edit the text in
        /// place; it has to assign a new string to the field. null is stored as null without
        /// complaint.
        /// </summary>
        public int index;
        public string aText;

        /// <summary>
        /// Only the reference is copied, not the characters; since strings cannot change, the
        /// caller's string and this field show the same text until the field is reassigned.
        /// </summary>
        public IiPlotXEvents_OnToolBarCustomizeHintEvent(int index, string aText)
        {
            this.index = index;
            this.aText = aText;
        }
    }

    public class IiPlotXEvents_OnYAxisCustomizeHintEvent
    {
        /// <summary>
        /// Same index-plus-text pair as the toolbar hint class; null and any other string are kept
        /// exactly as given.
        /// </summary>
        public int index;
        public string aText;

        public IiPlotXEvents_OnYAxisCustomizeHintEvent(int index, string aText)
        {
            this.index = index;
            this.aText = aText;
        }
    }

    public class IiPlotXEvents_OnXAxisCustomizeHintEvent
    {
        /// <summary>
        /// Separate from the Y-axis hint class despite identical fields; code handling both has to
        /// accept each type.
        /// </summary>
        public int index;
        public string aText;

        public IiPlotXEvents_OnXAxisCustomizeHintEvent(int index, string aText)
        {
            this.index = index;
            this.aText = aText;
        }
    }

    public class IiPlotXEvents_OnBeforeDataCursorUpdateEvent
    {
        /// <summary>
        /// A single index is the whole content; there is nothing else to read or write on this
        /// object.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnBeforeDataCursorUpdateEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnYAxisMinSpanChangeEvent
    {
        /// <summary>
        /// Field for field identical to the finished variant near the top; only the type name
        /// separates them, so casting an object to the wrong one throws at run time instead of
        /// mixing data.
        /// </summary>
        public int index;
        public double oldMin;
        public double oldSpan;
        public double newMin;
        public double newSpan;

        /// <summary>
        /// As with the finished class, the four doubles can be swapped at a call site without a
        /// compile error; oldMin 2, oldSpan 8 passed in reverse stores oldMin 8 and oldSpan 2.
        /// </summary>
        public IiPlotXEvents_OnYAxisMinSpanChangeEvent(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            this.index = index;
            this.oldMin = oldMin;
            this.oldSpan = oldSpan;
            this.newMin = newMin;
            this.newSpan = newSpan;
        }
    }

    public class IiPlotXEvents_OnXAxisMinSpanChangeEvent
    {
        /// <summary>
        /// X-axis counterpart of the class above; neither holds a reference to the other or to any
        /// axis object, only numbers.
        /// </summary>
        public int index;
        public double oldMin;
        public double oldSpan;
        public double newMin;
        public double newSpan;

        public IiPlotXEvents_OnXAxisMinSpanChangeEvent(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            this.index = index;
            this.oldMin = oldMin;
            this.oldSpan = oldSpan;
            this.newMin = newMin;
            this.newSpan = newSpan;
        }
    }

    public class IiPlotXEvents_OnDblClickAnnotationEvent
    {
        /// <summary>
        /// Double-click classes carry index alone; nothing records the position or button of the
        /// click.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnDblClickAnnotationEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnDblClickDataPointEvent
    {
        /// <summary>
        /// Two ints identify the point instead of a single index; as both are int and adjacent,
        /// passing them in reverse compiles and crosses the values, e.g. (5, 2) stores channelIndex
        /// 5 and dataIndex 2 whichever was meant.
        /// </summary>
        public int channelIndex;
        public int dataIndex;

        /// <summary>
        /// No check relates dataIndex to channelIndex; any pair, negatives included, is stored.
        /// </summary>
        public IiPlotXEvents_OnDblClickDataPointEvent(int channelIndex, int dataIndex)
        {
            this.channelIndex = channelIndex;
            this.dataIndex = dataIndex;
        }
    }

    public class IiPlotXEvents_OnDblClickDataCursorEvent
    {
        /// <summary>
        /// Holds index only; the constructor copies it and the object has no further state.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnDblClickDataCursorEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnDblClickLimitEvent
    {
        /// <summary>
        /// index is public and writable like the rest, so a handler can change it and a later
        /// reader of the same instance sees that change.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnDblClickLimitEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnDblClickChannelEvent
    {
        public int index;

        public IiPlotXEvents_OnDblClickChannelEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnDblClickLegendEvent
    {
        /// <summary>
        /// Lone int field; with no Equals override, two instances holding the same index are still
        /// two unequal objects.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnDblClickLegendEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnDblClickDataViewEvent
    {
        public int index;

        public IiPlotXEvents_OnDblClickDataViewEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnDblClickYAxisEvent
    {
        public int index;

        public IiPlotXEvents_OnDblClickYAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnDblClickXAxisEvent
    {
        public int index;

        public IiPlotXEvents_OnDblClickXAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnClickDataCursorEvent
    {
        /// <summary>
        /// Single-click classes mirror the double-click ones above: index only, copied unchanged.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnClickDataCursorEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnClickLimitEvent
    {
        public int index;

        public IiPlotXEvents_OnClickLimitEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnClickChannelEvent
    {
        public int index;

        public IiPlotXEvents_OnClickChannelEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnClickLegendEvent
    {
        public int index;

        public IiPlotXEvents_OnClickLegendEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnClickDataViewEvent
    {
        public int index;

        public IiPlotXEvents_OnClickDataViewEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnClickYAxisEvent
    {
        public int index;

        public IiPlotXEvents_OnClickYAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnClickXAxisEvent
    {
        public int index;

        public IiPlotXEvents_OnClickXAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnDataCursorCustomizeHintEvent
    {
        /// <summary>
        /// Same index-plus-string layout as the other customize-hint classes; reassigning aText
        /// here leaves the caller's own variable pointing at the string it passed in.
        /// </summary>
        public int index;
        public string aText;

        public IiPlotXEvents_OnDataCursorCustomizeHintEvent(int index, string aText)
        {
            this.index = index;
            this.aText = aText;
        }
    }

    public class IiPlotXEvents_OnPopupMenuLimitEvent
    {
        /// <summary>
        /// Popup-menu classes put cancel second, between index and the screen coordinates, unlike
        /// the before-click and before-zoom classes where it comes last.
        /// </summary>
        public int index;
        public bool cancel;
        /// <summary>
        /// The coordinates are named screenX and screenY rather than x and y; the class itself does
        /// no conversion, so they hold whatever the caller passed.
        /// </summary>
        public int screenX;
        public int screenY;

        /// <summary>
        /// With the bool between two ints, a call that moves cancel out of second place fails to
        /// compile, though screenX and screenY can still be swapped unnoticed.
        /// </summary>
        public IiPlotXEvents_OnPopupMenuLimitEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiPlotXEvents_OnPopupMenuAnnotationEvent
    {
        /// <summary>
        /// cancel is stored as given, so true passed in stays true until something writes false;
        /// the class sets no default of its own.
        /// </summary>
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiPlotXEvents_OnPopupMenuAnnotationEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiPlotXEvents_OnPopupMenuLegendEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiPlotXEvents_OnPopupMenuLegendEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiPlotXEvents_OnPopupMenuDataViewEvent
    {
        /// <summary>
        /// Four public fields and no behaviour; whatever reads the object later gets the last
        /// values written, not necessarily those passed to the constructor.
        /// </summary>
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiPlotXEvents_OnPopupMenuDataViewEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiPlotXEvents_OnPopupMenuDataCursorEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiPlotXEvents_OnPopupMenuDataCursorEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiPlotXEvents_OnPopupMenuYAxisEvent
    {
        /// <summary>
        /// Same layout as the other popup-menu classes; with no shared base, code reading cancel
        /// from several of them needs one branch per type.
        /// </summary>
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiPlotXEvents_OnPopupMenuYAxisEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiPlotXEvents_OnPopupMenuXAxisEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiPlotXEvents_OnPopupMenuXAxisEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiPlotXEvents_OnPopupMenuChannelEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiPlotXEvents_OnPopupMenuChannelEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiPlotXEvents_OnLostFocusAnnotationEvent
    {
        /// <summary>
        /// Focus classes carry index only; the lost and got variants are separate types with the
        /// same single field.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnLostFocusAnnotationEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnGotFocusAnnotationEvent
    {
        public int index;

        public IiPlotXEvents_OnGotFocusAnnotationEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent
    {
        /// <summary>
        /// Holds index alone, like the non-finished coordinates class further down; the two differ
        /// only by type name.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnKeyUpEvent
    {
        /// <summary>
        /// Key classes have no index; key and shift are both short, so passing them swapped
        /// compiles and stores each in the other's field.
        /// </summary>
        public short key;
        public short shift;

        public IiPlotXEvents_OnKeyUpEvent(short key, short shift)
        {
            this.key = key;
            this.shift = shift;
        }
    }

    public class IiPlotXEvents_OnKeyDownEvent
    {
        /// <summary>
        /// Same two shorts as the key-up class; key is kept as its raw number, with no mapping to a
        /// character or enum.
        /// </summary>
        public short key;
        public short shift;

        public IiPlotXEvents_OnKeyDownEvent(short key, short shift)
        {
            this.key = key;
            this.shift = shift;
        }
    }

    public class IiPlotXEvents_OnKeyPressEvent
    {
        /// <summary>
        /// Only key is kept here, with no shift; the short is stored unchanged, e.g. 7 stays 7.
        /// </summary>
        public short key;

        public IiPlotXEvents_OnKeyPressEvent(short key)
        {
            this.key = key;
        }
    }

    public class IiPlotXEvents_OnAnnotationCoordinatesChangeEvent
    {
        /// <summary>
        /// index only, like the finished variant above.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnAnnotationCoordinatesChangeEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnBeforeZoomBoxEvent
    {
        /// <summary>
        /// Four edges and a cancel flag; nothing checks that left is at most right or top at most
        /// bottom, so (50, 20, 10, 80) is stored with left 50 greater than right 10.
        /// </summary>
        public int left;
        public int top;
        public int right;
        public int bottom;
        /// <summary>
        /// cancel comes last here, after the four edges; writing it leaves the edges untouched and
        /// the reverse, since the fields are independent.
        /// </summary>
        public bool cancel;

        /// <summary>
        /// No width or height is derived: a reader wanting them computes right minus left and
        /// bottom minus top itself, e.g. (10, 20, 110, 70) gives 100 by 50.
        /// </summary>
        public IiPlotXEvents_OnBeforeZoomBoxEvent(int left, int top, int right, int bottom, bool cancel)
        {
            this.left = left;
            this.top = top;
            this.right = right;
            this.bottom = bottom;
            this.cancel = cancel;
        }
    }

    public class IiPlotXEvents_OnLimitLine2PositionChangeEvent
    {
        /// <summary>
        /// oldValue and newValue are kept as given with no difference computed; a move from 3.5 to
        /// 4.0 is stored as the two numbers, and the 0.5 step is left to the reader.
        /// </summary>
        public int index;
        public double oldValue;
        public double newValue;

        /// <summary>
        /// Both values are double and adjacent, so passing them in reverse order compiles and
        /// stores the new value as the old one.
        /// </summary>
        public IiPlotXEvents_OnLimitLine2PositionChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiPlotXEvents_OnLimitLine1PositionChangeEvent
    {
        public int index;
        public double oldValue;
        public double newValue;

        public IiPlotXEvents_OnLimitLine1PositionChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiPlotXEvents_OnLostFocusLegendEvent
    {
        public int index;

        public IiPlotXEvents_OnLostFocusLegendEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnLostFocusDataViewEvent
    {
        /// <summary>
        /// One writable int; the constructor copies it and nothing else in the class reads it.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnLostFocusDataViewEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnLostFocusDataCursorEvent
    {
        public int index;

        public IiPlotXEvents_OnLostFocusDataCursorEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnLostFocusYAxisEvent
    {
        public int index;

        public IiPlotXEvents_OnLostFocusYAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnLostFocusXAxisEvent
    {
        public int index;

        public IiPlotXEvents_OnLostFocusXAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnLostFocusChannelEvent
    {
        public int index;

        public IiPlotXEvents_OnLostFocusChannelEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnGotFocusLegendEvent
    {
        /// <summary>
        /// The got-focus classes repeat the lost-focus ones field for field; only the type name
        /// tells them apart.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnGotFocusLegendEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnGotFocusDataViewEvent
    {
        public int index;

        public IiPlotXEvents_OnGotFocusDataViewEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnGotFocusDataCursorEvent
    {
        public int index;

        public IiPlotXEvents_OnGotFocusDataCursorEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnGotFocusYAxisEvent
    {
        public int index;

        public IiPlotXEvents_OnGotFocusYAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnGotFocusXAxisEvent
    {
        public int index;

        public IiPlotXEvents_OnGotFocusXAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnGotFocusChannelEvent
    {
        public int index;

        public IiPlotXEvents_OnGotFocusChannelEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnClickAnnotationEvent
    {
        /// <summary>
        /// Click on an annotation carries index only, like the other single-click classes.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnClickAnnotationEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnClickDataPointEvent
    {
        /// <summary>
        /// channelIndex and dataIndex are independent ints; nothing checks that the point belongs
        /// to the channel, so any pair is stored.
        /// </summary>
        public int channelIndex;
        public int dataIndex;

        public IiPlotXEvents_OnClickDataPointEvent(int channelIndex, int dataIndex)
        {
            this.channelIndex = channelIndex;
            this.dataIndex = dataIndex;
        }
    }

    public class IiPlotXEvents_OnYAxisCustomizeLabelEvent
    {
        /// <summary>
        /// A double and a string travel together; value is a copy a handler can change without
        /// touching the caller's variable, and aLabel is a reference a handler can replace with a
        /// new string.
        /// </summary>
        public int index;
        public double value;
        public string aLabel;

        /// <summary>
        /// Nothing here formats value into text or checks that aLabel matches it; value 2.5 is
        /// stored alongside whatever label was passed.
        /// </summary>
        public IiPlotXEvents_OnYAxisCustomizeLabelEvent(int index, double value, string aLabel)
        {
            this.index = index;
            this.value = value;
            this.aLabel = aLabel;
        }
    }

    public class IiPlotXEvents_OnXAxisCustomizeLabelEvent
    {
        /// <summary>
        /// Same trio as the Y-axis label class; a null aLabel is kept as null.
        /// </summary>
        public int index;
        public double value;
        public string aLabel;

        public IiPlotXEvents_OnXAxisCustomizeLabelEvent(int index, double value, string aLabel)
        {
            this.index = index;
            this.value = value;
            this.aLabel = aLabel;
        }
    }

    public class IiPlotXEvents_OnYAxisMinChangeEvent
    {
        /// <summary>
        /// Min-change classes store one old and one new double rather than a min/span pair; e.g.
        /// old 0, new 10 records only that number, with nothing about span.
        /// </summary>
        public int index;
        public double oldValue;
        public double newValue;

        public IiPlotXEvents_OnYAxisMinChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiPlotXEvents_OnYAxisSpanChangeEvent
    {
        /// <summary>
        /// Span counterpart of the class above, same layout; NaN or negative values pass through
        /// unchecked.
        /// </summary>
        public int index;
        public double oldValue;
        public double newValue;

        public IiPlotXEvents_OnYAxisSpanChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiPlotXEvents_OnXAxisMinChangeEvent
    {
        /// <summary>
        /// X-axis min change, shaped like the Y-axis one; the types do not convert into each other.
        /// </summary>
        public int index;
        public double oldValue;
        public double newValue;

        public IiPlotXEvents_OnXAxisMinChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiPlotXEvents_OnXAxisSpanChangeEvent
    {
        public int index;
        public double oldValue;
        public double newValue;

        public IiPlotXEvents_OnXAxisSpanChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiPlotXEvents_OnDataCursorChangeEvent
    {
        /// <summary>
        /// index only; the constructor copies it and there is nothing else.
        /// </summary>
        public int index;

        public IiPlotXEvents_OnDataCursorChangeEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiPlotXEvents_OnMouseUpEvent
    {
        /// <summary>
        /// The bare mouse-up class has no index, so its four values describe buttons and position
        /// without naming any element.
        /// </summary>
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseMoveEvent
    {
        /// <summary>
        /// Bare mouse-move: shift, x and y only, with no button and no index.
        /// </summary>
        public short shift;
        public int x;
        public int y;

        public IiPlotXEvents_OnMouseMoveEvent(short shift, int x, int y)
        {
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiPlotXEvents_OnMouseDownEvent
    {
        /// <summary>
        /// Bare mouse-down, same four fields as bare mouse-up; the two differ by type alone.
        /// </summary>
        public short button;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// Parameter order is button, shift, x, y; the two leading shorts can be swapped unnoticed
        /// at a call site, as can the two ints.
        /// </summary>
        public IiPlotXEvents_OnMouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnBeforeToolBarButtonClickEvent
    {
        /// <summary>
        /// From here the IiXYPlotX classes repeat the IiPlotX shapes; nothing links the two
        /// families, so an IiPlotX object cannot stand in for its IiXYPlotX namesake, and a change
        /// to one family's fields leaves the other as it was.
        /// </summary>
        public int index;
        public iPlotLibrary.TxiPlotToolBarButtonType buttonType;
        /// <summary>
        /// cancel holds the caller's value until written; reading it back later shows the last
        /// value assigned, or the incoming one if nothing assigned it.
        /// </summary>
        public bool cancel;

        /// <summary>
        /// The this. prefix is needed on every line because parameter and field names match.
        /// </summary>
        public IiXYPlotXEvents_OnBeforeToolBarButtonClickEvent(int index, iPlotLibrary.TxiPlotToolBarButtonType buttonType, bool cancel)
        {
            this.index = index;
            this.buttonType = buttonType;
            this.cancel = cancel;
        }
    }

    public class IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEvent
    {
        /// <summary>
        /// Four doubles describe the before and after state; none is derived from the others, so a
        /// handler may change one without the rest following.
        /// </summary>
        public int index;
        public double oldMin;
        public double oldSpan;
        public double newMin;
        public double newSpan;

        public IiXYPlotXEvents_OnYAxisMinSpanChangeFinishedEvent(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            this.index = index;
            this.oldMin = oldMin;
            this.oldSpan = oldSpan;
            this.newMin = newMin;
            this.newSpan = newSpan;
        }
    }

    public class IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEvent
    {
        /// <summary>
        /// X-axis finished variant for this family, identical in layout to the Y-axis one above.
        /// </summary>
        public int index;
        public double oldMin;
        public double oldSpan;
        public double newMin;
        public double newSpan;

        public IiXYPlotXEvents_OnXAxisMinSpanChangeFinishedEvent(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            this.index = index;
            this.oldMin = oldMin;
            this.oldSpan = oldSpan;
            this.newMin = newMin;
            this.newSpan = newSpan;
        }
    }

    public class IiXYPlotXEvents_OnMouseMoveAnnotationEvent
    {
        /// <summary>
        /// Mouse-move objects in this family hold index, shift and position, as in the IiPlotX
        /// family.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseMoveAnnotationEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseMoveDataCursorEvent
    {
        /// <summary>
        /// No validation on any of the four values; an index of -1 and negative coordinates are all
        /// stored.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseMoveDataCursorEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseMoveLimitEvent
    {
        public int index;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseMoveLimitEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseMoveChannelEvent
    {
        /// <summary>
        /// As elsewhere, equality is by reference, so comparing two of these with == checks
        /// identity, not the stored numbers.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseMoveChannelEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseMoveLegendEvent
    {
        /// <summary>
        /// x and y keep the caller's origin; nothing in the object shifts them.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseMoveLegendEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseMoveDataViewEvent
    {
        public int index;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseMoveDataViewEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseMoveYAxisEvent
    {
        /// <summary>
        /// Holds the same four fields as the X-axis class just below; only the type name differs.
        /// </summary>
        public int index;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseMoveYAxisEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseMoveXAxisEvent
    {
        public int index;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseMoveXAxisEvent(int index, short shift, int x, int y)
        {
            this.index = index;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseUpAnnotationEvent
    {
        /// <summary>
        /// Mouse-up element classes here hold five values each: index, then button, shift, x and y.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        /// <summary>
        /// Swapping button and shift at a call site compiles, since both are short; named arguments
        /// keep them apart.
        /// </summary>
        public IiXYPlotXEvents_OnMouseUpAnnotationEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseUpDataCursorEvent
    {
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseUpDataCursorEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseUpLimitEvent
    {
        /// <summary>
        /// A handler's changes to these public fields persist on the instance; nothing in the class
        /// resets them.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseUpLimitEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseUpChannelEvent
    {
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseUpChannelEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseUpLegendEvent
    {
        /// <summary>
        /// button is a short with no mapping; 1 and 2 are just numbers to this class.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseUpLegendEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseUpDataViewEvent
    {
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseUpDataViewEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseUpYAxisEvent
    {
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseUpYAxisEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseUpXAxisEvent
    {
        /// <summary>
        /// Last mouse-up element class of this family; same parameter order as its siblings.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseUpXAxisEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseDownAnnotationEvent
    {
        /// <summary>
        /// Mouse-down element classes match the mouse-up ones above field for field.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseDownAnnotationEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseDownDataCursorEvent
    {
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseDownDataCursorEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseDownLimitEvent
    {
        /// <summary>
        /// Coordinates are ints, so a position can only be held here as a whole number.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseDownLimitEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseDownChannelEvent
    {
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseDownChannelEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseDownLegendEvent
    {
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseDownLegendEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseDownDataViewEvent
    {
        /// <summary>
        /// All five fields are public; the class exposes no read-only view of them.
        /// </summary>
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseDownDataViewEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseDownYAxisEvent
    {
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseDownYAxisEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseDownXAxisEvent
    {
        public int index;
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseDownXAxisEvent(int index, short button, short shift, int x, int y)
        {
            this.index = index;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnToolBarButtonClickEvent
    {
        /// <summary>
        /// index and buttonType only, with no cancel, as in the IiPlotX toolbar click class.
        /// </summary>
        public int index;
        public iPlotLibrary.TxiPlotToolBarButtonType buttonType;

        public IiXYPlotXEvents_OnToolBarButtonClickEvent(int index, iPlotLibrary.TxiPlotToolBarButtonType buttonType)
        {
            this.index = index;
            this.buttonType = buttonType;
        }
    }

    public class IiXYPlotXEvents_OnToolBarCustomizeHintEvent
    {
        /// <summary>
        /// aText holds a string reference; changing the hint means assigning a new string to the
        /// field.
        /// </summary>
        public int index;
        public string aText;

        public IiXYPlotXEvents_OnToolBarCustomizeHintEvent(int index, string aText)
        {
            this.index = index;
            this.aText = aText;
        }
    }

    public class IiXYPlotXEvents_OnYAxisCustomizeHintEvent
    {
        public int index;
        public string aText;

        public IiXYPlotXEvents_OnYAxisCustomizeHintEvent(int index, string aText)
        {
            this.index = index;
            this.aText = aText;
        }
    }

    public class IiXYPlotXEvents_OnXAxisCustomizeHintEvent
    {
        public int index;
        public string aText;

        public IiXYPlotXEvents_OnXAxisCustomizeHintEvent(int index, string aText)
        {
            this.index = index;
            this.aText = aText;
        }
    }

    public class IiXYPlotXEvents_OnBeforeDataCursorUpdateEvent
    {
        /// <summary>
        /// index is all this object carries.
        /// </summary>
        public int index;

        public IiXYPlotXEvents_OnBeforeDataCursorUpdateEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnYAxisMinSpanChangeEvent
    {
        /// <summary>
        /// Non-finished min/span change, same five fields as the finished variant; telling them
        /// apart relies on the type.
        /// </summary>
        public int index;
        public double oldMin;
        public double oldSpan;
        public double newMin;
        public double newSpan;

        public IiXYPlotXEvents_OnYAxisMinSpanChangeEvent(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            this.index = index;
            this.oldMin = oldMin;
            this.oldSpan = oldSpan;
            this.newMin = newMin;
            this.newSpan = newSpan;
        }
    }

    public class IiXYPlotXEvents_OnXAxisMinSpanChangeEvent
    {
        public int index;
        public double oldMin;
        public double oldSpan;
        public double newMin;
        public double newSpan;

        public IiXYPlotXEvents_OnXAxisMinSpanChangeEvent(int index, double oldMin, double oldSpan, double newMin, double newSpan)
        {
            this.index = index;
            this.oldMin = oldMin;
            this.oldSpan = oldSpan;
            this.newMin = newMin;
            this.newSpan = newSpan;
        }
    }

    public class IiXYPlotXEvents_OnDblClickAnnotationEvent
    {
        /// <summary>
        /// Double-click classes in this family also carry index only.
        /// </summary>
        public int index;

        public IiXYPlotXEvents_OnDblClickAnnotationEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnDblClickDataPointEvent
    {
        /// <summary>
        /// The point is identified by two adjacent ints; passing them in swapped order compiles
        /// silently.
        /// </summary>
        public int channelIndex;
        public int dataIndex;

        public IiXYPlotXEvents_OnDblClickDataPointEvent(int channelIndex, int dataIndex)
        {
            this.channelIndex = channelIndex;
            this.dataIndex = dataIndex;
        }
    }

    public class IiXYPlotXEvents_OnDblClickDataCursorEvent
    {
        public int index;

        public IiXYPlotXEvents_OnDblClickDataCursorEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnDblClickLimitEvent
    {
        public int index;

        public IiXYPlotXEvents_OnDblClickLimitEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnDblClickChannelEvent
    {
        public int index;

        public IiXYPlotXEvents_OnDblClickChannelEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnDblClickLegendEvent
    {
        public int index;

        public IiXYPlotXEvents_OnDblClickLegendEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnDblClickDataViewEvent
    {
        public int index;

        public IiXYPlotXEvents_OnDblClickDataViewEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnDblClickYAxisEvent
    {
        public int index;

        public IiXYPlotXEvents_OnDblClickYAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnDblClickXAxisEvent
    {
        public int index;

        public IiXYPlotXEvents_OnDblClickXAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnClickDataCursorEvent
    {
        /// <summary>
        /// Single-click index-only classes, as in the other family.
        /// </summary>
        public int index;

        public IiXYPlotXEvents_OnClickDataCursorEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnClickLimitEvent
    {
        public int index;

        public IiXYPlotXEvents_OnClickLimitEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnClickChannelEvent
    {
        public int index;

        public IiXYPlotXEvents_OnClickChannelEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnClickLegendEvent
    {
        public int index;

        public IiXYPlotXEvents_OnClickLegendEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnClickDataViewEvent
    {
        public int index;

        public IiXYPlotXEvents_OnClickDataViewEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnClickYAxisEvent
    {
        public int index;

        public IiXYPlotXEvents_OnClickYAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnClickXAxisEvent
    {
        public int index;

        public IiXYPlotXEvents_OnClickXAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnDataCursorCustomizeHintEvent
    {
        public int index;
        public string aText;

        public IiXYPlotXEvents_OnDataCursorCustomizeHintEvent(int index, string aText)
        {
            this.index = index;
            this.aText = aText;
        }
    }

    public class IiXYPlotXEvents_OnPopupMenuLimitEvent
    {
        /// <summary>
        /// cancel again sits second; screenX and screenY follow and are both int, so those two can
        /// be swapped at a call site unnoticed.
        /// </summary>
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        /// <summary>
        /// Stores exactly what it is given: cancel true stays true, screen position (300, 200)
        /// stays (300, 200).
        /// </summary>
        public IiXYPlotXEvents_OnPopupMenuLimitEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiXYPlotXEvents_OnPopupMenuAnnotationEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiXYPlotXEvents_OnPopupMenuAnnotationEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiXYPlotXEvents_OnPopupMenuLegendEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiXYPlotXEvents_OnPopupMenuLegendEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiXYPlotXEvents_OnPopupMenuDataViewEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiXYPlotXEvents_OnPopupMenuDataViewEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiXYPlotXEvents_OnPopupMenuDataCursorEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiXYPlotXEvents_OnPopupMenuDataCursorEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiXYPlotXEvents_OnPopupMenuYAxisEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiXYPlotXEvents_OnPopupMenuYAxisEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiXYPlotXEvents_OnPopupMenuXAxisEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiXYPlotXEvents_OnPopupMenuXAxisEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiXYPlotXEvents_OnPopupMenuChannelEvent
    {
        public int index;
        public bool cancel;
        public int screenX;
        public int screenY;

        public IiXYPlotXEvents_OnPopupMenuChannelEvent(int index, bool cancel, int screenX, int screenY)
        {
            this.index = index;
            this.cancel = cancel;
            this.screenX = screenX;
            this.screenY = screenY;
        }
    }

    public class IiXYPlotXEvents_OnLostFocusAnnotationEvent
    {
        /// <summary>
        /// The focus and annotation classes that follow hold index alone.
        /// </summary>
        public int index;

        public IiXYPlotXEvents_OnLostFocusAnnotationEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnGotFocusAnnotationEvent
    {
        public int index;

        public IiXYPlotXEvents_OnGotFocusAnnotationEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent
    {
        public int index;

        public IiXYPlotXEvents_OnAnnotationCoordinatesChangeFinishedEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnKeyUpEvent
    {
        /// <summary>
        /// Key values are raw shorts; nothing converts them to characters.
        /// </summary>
        public short key;
        public short shift;

        public IiXYPlotXEvents_OnKeyUpEvent(short key, short shift)
        {
            this.key = key;
            this.shift = shift;
        }
    }

    public class IiXYPlotXEvents_OnKeyDownEvent
    {
        public short key;
        public short shift;

        public IiXYPlotXEvents_OnKeyDownEvent(short key, short shift)
        {
            this.key = key;
            this.shift = shift;
        }
    }

    public class IiXYPlotXEvents_OnKeyPressEvent
    {
        /// <summary>
        /// key only, no shift, matching the IiPlotX key-press class.
        /// </summary>
        public short key;

        public IiXYPlotXEvents_OnKeyPressEvent(short key)
        {
            this.key = key;
        }
    }

    public class IiXYPlotXEvents_OnAnnotationCoordinatesChangeEvent
    {
        public int index;

        public IiXYPlotXEvents_OnAnnotationCoordinatesChangeEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnBeforeZoomBoxEvent
    {
        /// <summary>
        /// Same four edges and trailing cancel as the IiPlotX zoom-box class; left greater than
        /// right is stored as given.
        /// </summary>
        public int left;
        public int top;
        public int right;
        public int bottom;
        public bool cancel;

        /// <summary>
        /// No width or height is computed; e.g. (0, 0, 40, 30) leaves 40 by 30 for the reader to
        /// work out.
        /// </summary>
        public IiXYPlotXEvents_OnBeforeZoomBoxEvent(int left, int top, int right, int bottom, bool cancel)
        {
            this.left = left;
            this.top = top;
            this.right = right;
            this.bottom = bottom;
            this.cancel = cancel;
        }
    }

    public class IiXYPlotXEvents_OnLimitLine2PositionChangeEvent
    {
        /// <summary>
        /// Old and new positions are stored separately; their difference, e.g. 1.0 to 1.25 giving
        /// 0.25, is not stored.
        /// </summary>
        public int index;
        public double oldValue;
        public double newValue;

        public IiXYPlotXEvents_OnLimitLine2PositionChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiXYPlotXEvents_OnLimitLine1PositionChangeEvent
    {
        public int index;
        public double oldValue;
        public double newValue;

        public IiXYPlotXEvents_OnLimitLine1PositionChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiXYPlotXEvents_OnLostFocusLegendEvent
    {
        public int index;

        public IiXYPlotXEvents_OnLostFocusLegendEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnLostFocusDataViewEvent
    {
        public int index;

        public IiXYPlotXEvents_OnLostFocusDataViewEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnLostFocusDataCursorEvent
    {
        public int index;

        public IiXYPlotXEvents_OnLostFocusDataCursorEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnLostFocusYAxisEvent
    {
        public int index;

        public IiXYPlotXEvents_OnLostFocusYAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnLostFocusXAxisEvent
    {
        public int index;

        public IiXYPlotXEvents_OnLostFocusXAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnLostFocusChannelEvent
    {
        public int index;

        public IiXYPlotXEvents_OnLostFocusChannelEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnGotFocusLegendEvent
    {
        public int index;

        public IiXYPlotXEvents_OnGotFocusLegendEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnGotFocusDataViewEvent
    {
        public int index;

        public IiXYPlotXEvents_OnGotFocusDataViewEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnGotFocusDataCursorEvent
    {
        public int index;

        public IiXYPlotXEvents_OnGotFocusDataCursorEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnGotFocusYAxisEvent
    {
        public int index;

        public IiXYPlotXEvents_OnGotFocusYAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnGotFocusXAxisEvent
    {
        public int index;

        public IiXYPlotXEvents_OnGotFocusXAxisEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnGotFocusChannelEvent
    {
        public int index;

        public IiXYPlotXEvents_OnGotFocusChannelEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnClickAnnotationEvent
    {
        public int index;

        public IiXYPlotXEvents_OnClickAnnotationEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnClickDataPointEvent
    {
        /// <summary>
        /// Click on a data point: two ints rather than one index, with no link checked between
        /// them.
        /// </summary>
        public int channelIndex;
        public int dataIndex;

        public IiXYPlotXEvents_OnClickDataPointEvent(int channelIndex, int dataIndex)
        {
            this.channelIndex = channelIndex;
            this.dataIndex = dataIndex;
        }
    }

    public class IiXYPlotXEvents_OnYAxisCustomizeLabelEvent
    {
        /// <summary>
        /// value is copied into the object; aLabel is a string reference a handler may replace with
        /// a new string.
        /// </summary>
        public int index;
        public double value;
        public string aLabel;

        public IiXYPlotXEvents_OnYAxisCustomizeLabelEvent(int index, double value, string aLabel)
        {
            this.index = index;
            this.value = value;
            this.aLabel = aLabel;
        }
    }

    public class IiXYPlotXEvents_OnXAxisCustomizeLabelEvent
    {
        public int index;
        public double value;
        public string aLabel;

        public IiXYPlotXEvents_OnXAxisCustomizeLabelEvent(int index, double value, string aLabel)
        {
            this.index = index;
            this.value = value;
            this.aLabel = aLabel;
        }
    }

    public class IiXYPlotXEvents_OnYAxisMinChangeEvent
    {
        /// <summary>
        /// One old/new pair per change; no span accompanies a min change, and no min accompanies a
        /// span change.
        /// </summary>
        public int index;
        public double oldValue;
        public double newValue;

        public IiXYPlotXEvents_OnYAxisMinChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiXYPlotXEvents_OnYAxisSpanChangeEvent
    {
        public int index;
        public double oldValue;
        public double newValue;

        public IiXYPlotXEvents_OnYAxisSpanChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiXYPlotXEvents_OnXAxisMinChangeEvent
    {
        public int index;
        public double oldValue;
        public double newValue;

        public IiXYPlotXEvents_OnXAxisMinChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiXYPlotXEvents_OnXAxisSpanChangeEvent
    {
        public int index;
        public double oldValue;
        public double newValue;

        public IiXYPlotXEvents_OnXAxisSpanChangeEvent(int index, double oldValue, double newValue)
        {
            this.index = index;
            this.oldValue = oldValue;
            this.newValue = newValue;
        }
    }

    public class IiXYPlotXEvents_OnDataCursorChangeEvent
    {
        /// <summary>
        /// index only.
        /// </summary>
        public int index;

        public IiXYPlotXEvents_OnDataCursorChangeEvent(int index)
        {
            this.index = index;
        }
    }

    public class IiXYPlotXEvents_OnMouseUpEvent
    {
        /// <summary>
        /// Bare mouse-up for this family: no index, so nothing in it names an element.
        /// </summary>
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseMoveEvent
    {
        /// <summary>
        /// Bare mouse-move: shift and position only.
        /// </summary>
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseMoveEvent(short shift, int x, int y)
        {
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiXYPlotXEvents_OnMouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiXYPlotXEvents_OnMouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiScopeXEvents_OnKeyDownEvent
    {
        /// <summary>
        /// The IiScopeX classes start here: six of them, holding key or mouse values only, with no
        /// index field in any.
        /// </summary>
        public short key;
        public short shift;

        public IiScopeXEvents_OnKeyDownEvent(short key, short shift)
        {
            this.key = key;
            this.shift = shift;
        }
    }

    public class IiScopeXEvents_OnKeyPressEvent
    {
        /// <summary>
        /// key alone, stored as given.
        /// </summary>
        public short key;

        public IiScopeXEvents_OnKeyPressEvent(short key)
        {
            this.key = key;
        }
    }

    public class IiScopeXEvents_OnKeyUpEvent
    {
        public short key;
        public short shift;

        public IiScopeXEvents_OnKeyUpEvent(short key, short shift)
        {
            this.key = key;
            this.shift = shift;
        }
    }

    public class IiScopeXEvents_OnMouseDownEvent
    {
        /// <summary>
        /// button, shift, x and y as in the bare mouse-down classes of the other families; nothing
        /// ties this type to them.
        /// </summary>
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiScopeXEvents_OnMouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiScopeXEvents_OnMouseMoveEvent
    {
        /// <summary>
        /// No button for a move, same as the other bare mouse-move classes.
        /// </summary>
        public short shift;
        public int x;
        public int y;

        public IiScopeXEvents_OnMouseMoveEvent(short shift, int x, int y)
        {
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public class IiScopeXEvents_OnMouseUpEvent
    {
        /// <summary>
        /// Last class in the namespace; like every one before it, a plain holder whose public
        /// fields can be overwritten after construction.
        /// </summary>
        public short button;
        public short shift;
        public int x;
        public int y;

        public IiScopeXEvents_OnMouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
}
