/*
 * A setting window on the ProcItemForm base whose constructor only builds the designed controls.
 */
namespace CharacterRecognition_UI
{
    public partial class NormalForm : ProcItemForm.ProcItemForm
    {
        public NormalForm()
        {
            InitializeComponent();
        }
    }
}
