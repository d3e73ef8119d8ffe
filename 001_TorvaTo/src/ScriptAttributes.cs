/*
 * Provides types that scripts use directly. descriptionAttribute supplies the texts
 * DescribeAssembly prints under types and members, and ScriptDetailsAttribute names and describes
 * a script class. InputBox is a modal dialog, built entirely in code, that asks for one line of
 * text. A static Show overload creates the form, shows it modally and returns the content of the
 * text box once it closes.
 */
namespace TorvaTo
{
	#region Using Directive

	using System;
    using System.Windows.Forms;

	#endregion

	#region descriptionAttribute class

	/// <summary>
	/// the descriptionAttribute allows the developer to supply additional 
	/// description for each of the members that are available in the script
	/// libraries.
	/// </summary>
	/// <example>
	/// descriptionAttribute att = new descriptionAttribute("This attribute contains a description");
	/// </example>
	[AttributeUsage(AttributeTargets.All,AllowMultiple=true)]
	public sealed class descriptionAttribute : Attribute
	{
		#region private field(s)

		/// <summary>
		/// Contains the actual description
		/// </summary>
		private string strDescription;

		#endregion

		#region Constructor

		/// <summary>
		/// Create a new descriptionAttribute object
		/// </summary>
		/// <param name="description">The description</param>
		public descriptionAttribute(string description)
		{
			// Usable on any target and more than once; DescribeAssembly prints one line for each
			// instance.
			strDescription = description;
		}

		#endregion

		#region Public methods

		/// <summary>
		/// Gets the actual description
		/// </summary>
		public string Description { get { return strDescription; } }

		#endregion
	}

	#endregion

	#region ScriptLib class

	/// <summary>
	/// This library class allows the developer to add additional information
	/// about the assembly where this type is being declared in. Using the 
	/// axscript utilityu the developer can easely generate a full listing of 
	/// all the types that are available in the assembly, with very detailed
	/// information.
	/// </summary>
	/// <example>
	/// ScriptDetailsAttribute att = new ScriptDetailsAttribute("Axemple","This attribute contains additional information about the script");
	/// </example>
	[AttributeUsage(AttributeTargets.Class,AllowMultiple=true)]
	public sealed class ScriptDetailsAttribute : Attribute
	{
		#region private field(s)

		/// <summary>
		/// Contains the name of the script
		/// </summary>
		private string strScript;
		
		/// <summary>
		/// Contains a description of the script
		/// </summary>
		private string strDescription;

		/// <summary>
		/// Contains the author of the script
		/// </summary>
		private string strAuthor = null;

		/// <summary>
		/// Contains the copyright info of the script
		/// </summary>
		private string strCopyright = null;

		/// <summary>
		/// Contains a link to additional info
		/// </summary>
		private string strLink = null;

		/// <summary>
		/// Contains the version of the script
		/// </summary>
		private string strVersion = null;

		/// <summary>
		/// Contains the arguments of the script that are required
		/// to execute it
		/// </summary>
		private string strArguments = null;

		/// <summary>
		/// Contains the keywords of the script
		/// </summary>
		private string strKeywords = null;

		/// <summary>
		/// Contains the prerequisites of the script
		/// </summary>
		private string strPrerequisites = null;

		/// <summary>
		/// Contains the comment of the script
		/// </summary>
		private string strComment = null;

		/// <summary>
		/// Contains the history of the script
		/// </summary>
		private string strHistory = null;

		/// <summary>
		/// Contains a signature of the script
		/// </summary>
		private string strSignature = string.Empty;

		#endregion

		#region Constructor

		/// <summary>
		/// Create a new ScriptDetailsAttribute object
		/// </summary>
		/// <param name="script">The name of the script</param>
		/// <param name="description">The description of the script</param>
		public ScriptDetailsAttribute(string script, string description)
		{
			// Script and Description can only be set here. The other properties have setters so
			// they can be given as named arguments, for example [ScriptDetails("x", "y", Author =
			// "z")]. Signature has no setter, so no named argument can change it.
			strScript = script;
			strDescription = description;
		}

		#endregion

		#region Public methods

		/// <summary>
		/// Gets the name of the script
		/// </summary>
		public string Script { get { return strScript; } }
		
		/// <summary>
		/// Gets the actual description
		/// </summary>
		public string Description { get { return strDescription; } }

		/// <summary>
		/// Gets/sets the author of the script
		/// </summary>
		public string Author { get { return strAuthor; } set { strAuthor = value; } }

		/// <summary>
		/// Gets/sets the copyright info of the script
		/// </summary>
		public string Copyright { get { return strCopyright; } set { strCopyright = value; } }

		/// <summary>
		/// Gets/sets the link info of the script
		/// </summary>
		public string Link { get { return strLink; } set { strLink = value; } }

		/// <summary>
		/// Gets/sets the version info of the script
		/// </summary>
		public string Version { get { return strVersion; } set { strVersion = value; } }

		/// <summary>
		/// Gets/sets the arguments inof of the script
		/// </summary>
		public string Arguments { get { return strArguments; } set { strArguments = value; } }

		/// <summary>
		/// Gets/sets the keywords of the script
		/// </summary>
		public string Keywords { get { return strKeywords; } set { strKeywords = value; } }

		/// <summary>
		/// Gets/sets the prerequisites info of the script
		/// </summary>
		public string Prerequisites { get { return strPrerequisites; } set { strPrerequisites = value; } }

		/// <summary>
		/// Gets/sets the comment of the script
		/// </summary>
		public string Comment { get { return strComment; } set { strComment = value; } }

		/// <summary>
		/// Gets/sets the history of the script
		/// </summary>
		public string History { get { return strHistory; } set { strHistory = value; } }

		/// <summary>
		/// Gets the signature of the script
		/// </summary>
		public string Signature { get { return strSignature; } }

		#endregion
	}
	#endregion

    /// <summary>
    /// The InputBox Script Library
    /// </summary>
    public sealed class InputBox : System.Windows.Forms.Form
    {
        #region Private Fields

        /// <summary>
        /// Holds the typed text, which Show reads after the dialog closes.
        /// </summary>
        private System.Windows.Forms.TextBox _txtInput;

        private System.Windows.Forms.Label _lblMessage;

        /// <summary>
        /// Shows the optional help text at the lower left, in a muted color.
        /// </summary>
        private System.Windows.Forms.Label helpLabel;

        private System.Windows.Forms.Button _btnOK;

        #endregion

        #region Private Properties

        /// <summary>
        /// Gets the entered text
        /// </summary>
        private string _inputText
        {
            // Read after ShowDialog returns; a modal form is hidden on close, not disposed, so its
            // controls still hold their values.
            get
            {
                return _txtInput.Text;
            }
        }

        #endregion

        #region Public Static Methods

        /// <summary>
        /// Show o message)
        /// </summary>
        /// <param name="message">
        /// Text to show
        /// </param>
        /// <returns>
        /// The entered text
        /// </returns>
        public static string Show(
			string message) 
		{
			// Each shorter overload fills in the missing title, default value and help text and
			// passes them on to the four-argument form.
			return Show(message, "TorvaTo .NET", "", "");
		}

        /// <summary>
        /// Show o message)
        /// </summary>
        /// <param name="message">
        /// Text to show
        /// </param>
        /// <param name="dialogTitle">
        /// title of dialog
        /// </param>
        /// <returns>
        /// The entered text
        /// </returns>
        public static string Show(
			string message, 
			string dialogTitle) 
		{
			return Show(message, dialogTitle, "", "");
		}
        
        /// <summary>
        /// Show o message)
        /// </summary>
        /// <param name="message">
        /// Text to show
        /// </param>
        /// <param name="dialogTitle">
        /// title of dialog
        /// </param>
        /// <param name="defaultValue">
        /// Value to set as default
        /// </param>
        /// <returns>
        /// The entered text
        /// </returns>
        public static string Show(
			string message, 
			string dialogTitle, 
			string defaultValue)
		{
			return Show(message, dialogTitle, defaultValue, "");
		}
        
        /// <summary>
        /// Show o message)
        /// </summary>
        /// <param name="message">
        /// Text to show
        /// </param>
        /// <param name="dialogTitle">
        /// title of dialog
        /// </param>
        /// <param name="defaultValue">
        /// Value to set as default
        /// </param>
        /// <param name="helpMessage">
        /// Message to show
        /// </param>
        /// <returns>
        /// The entered text
        /// </returns>
        public static string Show(
			string message, 
			string dialogTitle, 
			string defaultValue,
			string helpMessage) 
		{
			// Create the dialog
			TorvaTo.InputBox id = new InputBox(
				message, 
				dialogTitle, 
				defaultValue, 
				helpMessage);

			// Show the dialog
			id.ShowDialog();
			// ShowDialog blocks until the form closes, whether by OK, Enter, Escape or the close
			// box; the close box keeps whatever was typed.
			string result = id._inputText;
			id.Dispose();
			return result;
		}

		#endregion

		#region Constructor

		/// <summary>
		/// Constructor
		/// </summary>
		private InputBox(string message, string dialogTitle, string defaultValue, string helpMessage)
		{
			// Suspence the layout events
			this.SuspendLayout();

			// Set the button properties
            this._btnOK = new System.Windows.Forms.Button();
            this._btnOK.Name = "btnOK";
            // DialogResult OK makes a click close the modal dialog, and the AcceptButton set below
            // sends Enter to this button.
            this._btnOK.DialogResult = System.Windows.Forms.DialogResult.OK;
            this._btnOK.TabIndex = 3;
            this._btnOK.Text = "OK";
            // Controls sit at fixed pixel positions: the message at the top, the input under it,
            // and the help text at the lower left beside the OK button.
            this._btnOK.Location = new System.Drawing.Point(216, 80);
			this.Controls.Add(this._btnOK);
			
			// Create the textlabel
            this._lblMessage = new System.Windows.Forms.Label();
            this._lblMessage.Name = "label";
            this._lblMessage.Location = new System.Drawing.Point(16, 16);
            this._lblMessage.Size = new System.Drawing.Size(280, 16);
            this._lblMessage.TabIndex = 1;
            this._lblMessage.Text = message;
			this.Controls.Add(this._lblMessage);
			
			// Create the textlabel
            this.helpLabel = new System.Windows.Forms.Label();
            this.helpLabel.Name = "helpLabel";
            this.helpLabel.Location = new System.Drawing.Point(16, 75);
            this.helpLabel.Size = new System.Drawing.Size(200, 26);
            this.helpLabel.TabIndex = 1;
            this.helpLabel.ForeColor = System.Drawing.SystemColors.ControlDarkDark;
            this.helpLabel.Text = helpMessage;
			this.Controls.Add(this.helpLabel);

			// Create the textbox
            this._txtInput = new System.Windows.Forms.TextBox();
            this._txtInput.Name = "textBox";
            this._txtInput.Text = defaultValue;
            this._txtInput.Size = new System.Drawing.Size(280, 20);
            this._txtInput.Location = new System.Drawing.Point(16, 40);
            // Tab index 0 gives the text box the first focus, so typing can start at once.
            this._txtInput.TabIndex = 0;
            // Escape is caught in the text box's KeyDown, since the form sets no CancelButton.
            this._txtInput.KeyDown += new KeyEventHandler(OnKeyDown);
			this.Controls.Add(this._txtInput);
			
			// Set the form properties
            this.Name = "inputDialog";
            this.Text = dialogTitle;
            this.ControlBox = true;
            this.MinimizeBox = false;
            this.MaximizeBox = false;
            this.AcceptButton = this._btnOK;
            this.Size = new System.Drawing.Size(320, 152);
            this.StartPosition = FormStartPosition.CenterParent;
            // A fixed dialog border with no minimize or maximize keeps the fixed layout at its 320
            // by 152 size.
            this.FormBorderStyle = FormBorderStyle.FixedDialog;

            // ResumeLayout(false) ends the suspension begun above without forcing an immediate
            // layout pass.
            this.ResumeLayout(false);

        }

		#endregion

		#region Private methods

		/// <summary>
		/// Handles the key presses of the textbox
		/// </summary>
		private void OnKeyDown(object sender, KeyEventArgs e)
		{
			// check for the escape key
			if (e.KeyCode == Keys.Escape)
			{
				// Clear the key and close the dialog
				_txtInput.Text = "";
                // Clearing the text before Close is what makes Show return an empty string for
                // Escape. Afterwards the key still goes to the form's inherited OnKeyDown, which
                // raises the form's own KeyDown event.
                Close();
			}

			// Simply call the base
			base.OnKeyDown(e);
		}

		#endregion
	}
}
