/*
 * Keeps the form's controls behind property wrappers so internal code can read and replace them.
 * There is one radio button, 100 soft keyboards numbered skc00 to skc99 and eight labels numbered
 * lblc00 to lblc07. Only the rbYear2 setter does more than store a reference: it moves the form's
 * CheckedChanged handler from the outgoing radio button to the incoming one. Every setter is
 * marked Synchronized, so assignments on one form lock that form and run one at a time, while
 * getters read their field without locking. All properties are virtual, so a derived form can
 * change how any of them reads or stores.
 */
using System;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace DateVerification_UI {
    public partial class NormalForm : ProcItemForm.ProcItemForm {
        /// <summary>
        /// rbYear2 is the only property here whose setter wires an event. The form's
        /// rbYear2_CheckedChanged subscription follows whichever radio button the field currently
        /// holds, so code that swaps the control does not need to touch the event itself.
        /// </summary>
        internal virtual FZ_CustomControl.RadioButtonEx rbYear2 {
            get {
                // The getter has no Synchronized attribute, so it never waits for a running
                // setter. A read that overlaps an assignment returns either the old or the new
                // reference, because reference reads are atomic.
                return _rbYear2;
            }
            // On an instance accessor, Synchronized makes the runtime lock the form object for the
            // whole setter. Detach, store and attach therefore run as one unit with respect to
            // every other synchronized setter of the same form.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // A new delegate is built on each call. Removal below still finds the earlier
                // subscription because delegates compare equal when their target and method match.
                // Here both are this form and rbYear2_CheckedChanged.
                // The handler must be detached from the outgoing control before the field is
                // overwritten. Otherwise that control would keep raising CheckedChanged into this
                // form after it is replaced, and the form would stay reachable from it. If the
                // field is null, as on the first assignment, there is nothing to detach.
                if (_rbYear2 != null) {
                    _rbYear2.CheckedChanged -= this.rbYear2_CheckedChanged;
                }

                // The store sits between the two null checks. A null value still clears the field
                // after the old control was detached above, and the attach step below is then
                // skipped.
                _rbYear2 = value;
                // The check reads the field, which now equals value. A null assignment leaves the
                // form with no CheckedChanged subscription on any radio button until a non-null
                // control is assigned again.
                if (_rbYear2 != null) {
                    // Worked trace: assigning A twice finds null and attaches to A, then detaches
                    // from A and attaches to A again, so A keeps one subscription from this
                    // setter. Assigning A then B ends with only B carrying it.
                    _rbYear2.CheckedChanged += this.rbYear2_CheckedChanged;
                }
            }
        }
        /// <summary>
        /// skc00 through skc99 form a run of 100 SoftKeyboard properties that all share this shape.
        /// Their setters store the reference and wire no events, so swapping a keyboard never
        /// changes which handlers the form has on it.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc00 {
            get {
                // Returns whatever reference was last written to _skc00, whether through this
                // setter or directly to the field. No lock is taken for the read.
                return _skc00;
            }
            // Unlike rbYear2, nothing here detaches handlers from the outgoing keyboard. Any
            // subscription made on a replaced keyboard stays on that keyboard after the field
            // moves to the new one.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // No null check is made. Null is stored as given, and later readers of skc00 then
                // get null back.
                _skc00 = value;
            }
        }
        /// <summary>
        /// The property is virtual. An override that does not call the base setter leaves _skc01
        /// unchanged, and the base getter keeps returning the old keyboard.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc01 {
            get {
                return _skc01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Assigning the keyboard the field already holds is harmless, because the field
                // simply receives the same reference again and no other state changes.
                _skc01 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc02 {
            get {
                return _skc02;
            }
            // The lock taken is the form instance itself. This setter therefore also waits on any
            // lock(this) block or other synchronized instance member of the same form that is
            // running on another thread.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Storing a keyboard here changes only what skc02 returns. It does not add the
                // keyboard to the form's Controls collection or take the previous one out of it.
                _skc02 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc03 {
            get {
                // This read is unsynchronized like every getter in the run, so a polling loop on
                // skc03 never blocks behind an assignment.
                return _skc03;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc03 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc04 {
            get {
                return _skc04;
            }
            // Each setter touches only its own field, so the order in which skc00 to skc99 are
            // assigned does not change the final state of any of them.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc04 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc05 {
            get {
                return _skc05;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc05 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc06 {
            get {
                return _skc06;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc06 = value;
            }
        }
        /// <summary>
        /// Being internal, skc07 can be replaced only by code that can see internal members of this
        /// assembly. Other callers cannot swap keyboards through these properties.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc07 {
            get {
                return _skc07;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc07 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc08 {
            get {
                return _skc08;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc08 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc09 {
            get {
                return _skc09;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc09 = value;
            }
        }
        /// <summary>
        /// The suffix is always two digits, so index 10 maps to skc10 and index 7 to skc07, not
        /// skc7. Ordinal name order then equals numeric order: skc09 sorts before skc10.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc10 {
            get {
                return _skc10;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // As with every keyboard setter, the old reference is dropped without any cleanup
                // step. The replaced keyboard is neither disposed nor detached by this assignment.
                _skc10 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc11 {
            get {
                return _skc11;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc11 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc12 {
            get {
                return _skc12;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc12 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc13 {
            get {
                return _skc13;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc13 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc14 {
            get {
                return _skc14;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc14 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc15 {
            get {
                return _skc15;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc15 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc16 {
            get {
                return _skc16;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc16 = value;
            }
        }
        /// <summary>
        /// Contention example: if one thread is inside this skc17 setter, a second thread calling
        /// the skc18 setter on the same form waits. Both lock the same form instance even though
        /// they write different fields.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc17 {
            get {
                return _skc17;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc17 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc18 {
            get {
                return _skc18;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc18 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc19 {
            get {
                return _skc19;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc19 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc20 {
            // A read of skc20 that runs alongside its setter sees either the previous keyboard or
            // the new one, never a mix, and it does not delay the writer.
            get {
                return _skc20;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc20 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc21 {
            get {
                return _skc21;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc21 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc22 {
            get {
                return _skc22;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc22 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc23 {
            get {
                return _skc23;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // A derived form that overrides skc23 decides on its own whether its setter keeps
                // the Synchronized lock. The attribute on this base setter does not apply to an
                // override's own body.
                _skc23 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc24 {
            get {
                return _skc24;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc24 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc25 {
            get {
                return _skc25;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc25 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc26 {
            get {
                return _skc26;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc26 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc27 {
            get {
                return _skc27;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc27 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc28 {
            get {
                return _skc28;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc28 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc29 {
            get {
                return _skc29;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Assigning skc29 and then reading skc28 returns whatever skc28 held before,
                // because no setter in the run updates a neighbour.
                _skc29 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc30 {
            get {
                return _skc30;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc30 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc31 {
            get {
                return _skc31;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc31 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc32 {
            get {
                return _skc32;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc32 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc33 {
            get {
                return _skc33;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc33 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc34 {
            get {
                return _skc34;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc34 = value;
            }
        }
        /// <summary>
        /// skc35 follows the shared pattern exactly: one field, an unlocked read and a locked,
        /// store-only write.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc35 {
            get {
                return _skc35;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc35 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc36 {
            get {
                return _skc36;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc36 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc37 {
            get {
                return _skc37;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc37 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc38 {
            get {
                return _skc38;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc38 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc39 {
            get {
                return _skc39;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc39 = value;
            }
        }
        /// <summary>
        /// Two threads assigning skc40 on the same form run one after the other because of the
        /// lock. The field ends with the reference from whichever setter entered last.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc40 {
            get {
                return _skc40;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc40 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc41 {
            get {
                return _skc41;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc41 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc42 {
            get {
                return _skc42;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc42 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc43 {
            get {
                return _skc43;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc43 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc44 {
            get {
                return _skc44;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc44 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc45 {
            get {
                return _skc45;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc45 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc46 {
            get {
                return _skc46;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc46 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc47 {
            get {
                return _skc47;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc47 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc48 {
            get {
                return _skc48;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc48 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc49 {
            get {
                return _skc49;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc49 = value;
            }
        }
        /// <summary>
        /// Giving any of these setters event wiring, as rbYear2 has, would need the same
        /// detach-before-overwrite step. Without it the replaced keyboard keeps calling into the
        /// form.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc50 {
            get {
                return _skc50;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc50 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc51 {
            get {
                return _skc51;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc51 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc52 {
            get {
                return _skc52;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc52 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc53 {
            get {
                return _skc53;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc53 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc54 {
            get {
                return _skc54;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Setting skc54 to null and back to a keyboard leaves no trace of the null in
                // between, because the setter keeps no history or count of assignments.
                _skc54 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc55 {
            get {
                return _skc55;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc55 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc56 {
            get {
                return _skc56;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc56 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc57 {
            get {
                return _skc57;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc57 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc58 {
            get {
                return _skc58;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc58 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc59 {
            get {
                return _skc59;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc59 = value;
            }
        }
        /// <summary>
        /// The setter returns as soon as the field is written. The Synchronized lock on the form is
        /// released on that return, so the next waiting setter can enter.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc60 {
            get {
                return _skc60;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc60 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc61 {
            get {
                return _skc61;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc61 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc62 {
            get {
                return _skc62;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc62 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc63 {
            get {
                return _skc63;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc63 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc64 {
            get {
                return _skc64;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc64 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc65 {
            get {
                return _skc65;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc65 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc66 {
            get {
                return _skc66;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc66 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc67 {
            get {
                return _skc67;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc67 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc68 {
            get {
                return _skc68;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc68 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc69 {
            get {
                return _skc69;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc69 = value;
            }
        }
        /// <summary>
        /// Reading skc70 before anything has been assigned returns the field's current value
        /// unchanged. The getter builds no keyboard on demand.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc70 {
            get {
                return _skc70;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc70 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc71 {
            get {
                return _skc71;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc71 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc72 {
            get {
                return _skc72;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc72 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc73 {
            get {
                return _skc73;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc73 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc74 {
            get {
                return _skc74;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc74 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc75 {
            get {
                return _skc75;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc75 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc76 {
            get {
                return _skc76;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc76 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc77 {
            get {
                return _skc77;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc77 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc78 {
            get {
                return _skc78;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc78 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc79 {
            get {
                return _skc79;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc79 = value;
            }
        }
        /// <summary>
        /// skc80 behaves like every other keyboard property. A change to this shape made on one
        /// member is not picked up by the others and has to be repeated on each.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc80 {
            get {
                return _skc80;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc80 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc81 {
            get {
                return _skc81;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc81 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc82 {
            get {
                return _skc82;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc82 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc83 {
            get {
                return _skc83;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc83 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc84 {
            get {
                return _skc84;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc84 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc85 {
            get {
                return _skc85;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc85 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc86 {
            get {
                return _skc86;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc86 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc87 {
            get {
                return _skc87;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc87 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc88 {
            get {
                return _skc88;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc88 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc89 {
            get {
                return _skc89;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc89 = value;
            }
        }
        /// <summary>
        /// For skc90, as for the rest, a call to the setter from the thread that already holds the
        /// form's lock re-enters at once, because monitor locks are re-entrant on the owning
        /// thread.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc90 {
            get {
                return _skc90;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc90 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc91 {
            get {
                return _skc91;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc91 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc92 {
            get {
                return _skc92;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc92 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc93 {
            get {
                return _skc93;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc93 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc94 {
            get {
                return _skc94;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc94 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc95 {
            get {
                return _skc95;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc95 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc96 {
            get {
                return _skc96;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc96 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc97 {
            get {
                return _skc97;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc97 = value;
            }
        }
        internal virtual FZ_CustomControl.SoftKeyboard skc98 {
            get {
                return _skc98;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _skc98 = value;
            }
        }
        /// <summary>
        /// skc99 closes the run. A skc100 name would break numeric ordering, since ordinal
        /// comparison places skc100 between skc10 and skc11.
        /// </summary>
        internal virtual FZ_CustomControl.SoftKeyboard skc99 {
            get {
                return _skc99;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Last keyboard store: like the others it writes the field and releases the lock,
                // with no notification to the form that the keyboard changed.
                _skc99 = value;
            }
        }
        /// <summary>
        /// lblc00 through lblc07 are eight LabelEx properties with the same store-only setter. As
        /// with the keyboards, replacing a label does not move any event subscription onto the new
        /// one.
        /// </summary>
        internal virtual FZ_CustomControl.LabelEx lblc00 {
            get {
                return _lblc00;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // Null is stored as given here too, so code that reads lblc00 must expect a null
                // result after a null assignment.
                _lblc00 = value;
            }
        }
        internal virtual FZ_CustomControl.LabelEx lblc01 {
            get {
                return _lblc01;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lblc01 = value;
            }
        }
        internal virtual FZ_CustomControl.LabelEx lblc02 {
            get {
                return _lblc02;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lblc02 = value;
            }
        }
        internal virtual FZ_CustomControl.LabelEx lblc03 {
            get {
                return _lblc03;
            }
            // Label setters lock the same form instance as the keyboard and radio button setters.
            // Assigning a label can therefore wait behind a keyboard or rbYear2 assignment running
            // on another thread.
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lblc03 = value;
            }
        }
        internal virtual FZ_CustomControl.LabelEx lblc04 {
            get {
                return _lblc04;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lblc04 = value;
            }
        }
        internal virtual FZ_CustomControl.LabelEx lblc05 {
            get {
                return _lblc05;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lblc05 = value;
            }
        }
        internal virtual FZ_CustomControl.LabelEx lblc06 {
            get {
                return _lblc06;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                _lblc06 = value;
            }
        }
        /// <summary>
        /// lblc07 ends the label run of eight, numbered 00 to 07 with the same two-digit padding as
        /// the keyboards.
        /// </summary>
        internal virtual FZ_CustomControl.LabelEx lblc07 {
            get {
                return _lblc07;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set {
                // After this store, lblc07 returns the new label. The previous label is left as it
                // was, still on whatever parent it had and with whatever handlers it carried.
                _lblc07 = value;
            }
        }
    }

}
