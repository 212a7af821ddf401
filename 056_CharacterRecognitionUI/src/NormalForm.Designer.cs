namespace CharacterRecognition_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {
        internal virtual FZ_CustomControl.SoftKeyboard skc05 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc06 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc07 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc08 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc09 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc10 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc11 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc12 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc13 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc14 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc15 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc16 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc17 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc18 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc19 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc20 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc21 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc22 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc23 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc24 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc25 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc26 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc27 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc28 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc29 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc30 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc31 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc32 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc33 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc34 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc35 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc36 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc37 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc38 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc39 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc40 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc41 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc42 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc43 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc44 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc45 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc46 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc47 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc48 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc49 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc50 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc51 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc52 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc53 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc54 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc55 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc56 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc57 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc58 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc59 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc60 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc61 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc62 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc63 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc64 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc65 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc66 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc67 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc68 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc69 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc70 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc71 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc72 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc73 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc74 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc75 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc76 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc77 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc78 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc79 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc80 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc81 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc82 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc83 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc84 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc85 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc86 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc87 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc88 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc89 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc90 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc91 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc92 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc93 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc94 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc95 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc96 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc97 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc98 { get; set; }

        internal virtual FZ_CustomControl.SoftKeyboard skc99 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc00 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc01 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc02 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc03 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc04 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc05 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc06 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc07 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc08 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc09 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc10 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc11 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc12 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc13 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc14 { get; set; }

        internal virtual FZ_CustomControl.LabelEx lblc15 { get; set; }

        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            this.SuspendLayout();
            //
            // NormalForm
            //
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(400, 300);
            this.Name = "NormalForm";
            this.Text = "Character Recognition";
            this.ResumeLayout(false);
        }
    }
}
