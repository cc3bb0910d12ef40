namespace CallaLor.VELVANOControls
{
    /// <summary>
    /// VELVANOControls.VelvanoCheckBox extend class of the standard CheckBox.
    /// </summary>
    /// <remarks>
    /// Class include one more variable that allow store some informations.
    /// </remarks>
	public class VelvanoCheckBox : System.Windows.Forms.CheckBox
	{
        /// <summary>Index is use to store additional informations.</summary>
		private int i_Index;

        /// <summary>
        /// Default constructor.
        /// </summary>
        public VelvanoCheckBox()
		{
		}

        /// <value>Property allow to set or get Index variable.</value>
        public int Index
        {
            // Returns the extra value stored with this check box.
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
