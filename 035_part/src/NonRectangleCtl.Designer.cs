namespace 非矩形控件
{
    partial class NonRectangleCtl
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        #region Component Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.SuspendLayout();
            // 
            // NonRectangleCtl
            // 
            this.Name = "NonRectangleCtl";
            this.Size = new System.Drawing.Size(140, 60);
            this.ResumeLayout(false);
        }

        #endregion
    }
}
