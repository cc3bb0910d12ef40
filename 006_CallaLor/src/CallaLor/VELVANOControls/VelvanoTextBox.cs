namespace CallaLor.VELVANOControls
{
    /// <summary>
    /// VELVANOControls.VelvanoTextBox extend class of the standard TextBox.
    /// </summary>
    /// <remarks>
    /// Class include one more variable that allow store some informations.
    /// </remarks>
	public class VelvanoTextBox : System.Windows.Forms.TextBox
	{
        /// <summary>Index is use to store additional informations.</summary>
        private int i_Index;

        /// <summary>
        /// Default constructor.
        /// </summary>
        public VelvanoTextBox()
		{
		}

        /// <value>Property allow to set or get Index variable.</value>
        public int Index
        {
            // Returns the extra value stored with this text box.
            get 
			{
				return i_Index;
			}
			// Any integer is accepted; the control itself never reads it.
			set 
			{
				i_Index = value;
			}
		}
    }
}
