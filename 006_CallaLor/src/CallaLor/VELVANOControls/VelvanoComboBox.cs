namespace CallaLor.VELVANOControls
{
    /// <summary>
    /// VELVANOControls.VelvanoComboBox extend class of the standard ComboBox.
    /// </summary>
    /// <remarks>
    /// Class include one more variable : Index.
    /// Index is use to store additional informations.
    /// </remarks>
	public class VelvanoComboBox : System.Windows.Forms.ComboBox
	{
        /// <summary>Index variable.</summary>
		private int i_Index;

        /// <summary>
        /// Default constructor.
        /// </summary>
        public VelvanoComboBox()
		{
		}

        /// <value>Property allow to set or get Index variable.</value>
        public int Index
		{
			// Returns the extra value stored with this combo box.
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
