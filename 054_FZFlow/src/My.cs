namespace FZ_Flow.My
{
	/// <summary>The forms of the program, one instance each (the default instances of the converted code).</summary>
	internal static class MyProject
	{
		internal static class Forms
		{
			private static FZ_Flow.FZ_FlowForm flowForm;

			internal static FZ_Flow.FZ_FlowForm FZ_FlowForm
			{
				get
				{
					if (flowForm == null || flowForm.IsDisposed)
						flowForm = new FZ_Flow.FZ_FlowForm();
					return flowForm;
				}
			}
		}
	}
}
