/*
 * Translates Windows Forms texts using an XML dictionary file loaded from a base folder. A text
 * written as _intl_<id>_ is looked up by id under /root/tokens, and the child element named by the
 * current language code gives the translation; any other text passes through unchanged.
 * TranslateForm walks the control tree through TraducirControl, which also translates XPander
 * captions and ListView column headers. An id missing from the dictionary is appended with blank
 * entries, the file is saved at once, and the id is shown as _<id>_.
 */
using System;
using System.IO;
using System.Windows.Forms;
using System.Xml;

using XPanderControl;

namespace FormTranslator
{
	public class Translator
	{
		private XmlDocument dictionary;
		private string currentLanguage;
		private string dictPath;
		private string baseFolder;
		public Translator(FormTranslator.Translator.Language baseLanguage,string theBaseFolder)
		{
            baseFolder=theBaseFolder;
            dictionary = new XmlDocument();
            // Stops the loader from resolving external resources referenced by the XML.
            dictionary.XmlResolver = null;
			try
            {
                dictionary.Load(Path.Combine(this.baseFolder, "dorriNorLang.xml"));
                this.CurrentLanguage=baseLanguage;
			}
			catch (Exception ex)
			{
				// Any load or parse failure is rethrown with the inner message and stack trace
				// folded into one text.
				throw new Exception("Problems loading the Language Dictionary. May be wrong characters or an invalid XML structure."+ex.Message+" "+ex.StackTrace.ToString());
			}
		}
		public string DictionaryFilePath
		{
			set
			{
				this.dictPath=value;
			}
			get
			{
				return this.dictPath;
			}
		}
		public enum Language
		{
			Español=1,
			Ingles=2,
			Portugues=3
		}
		/// <summary>
		/// The setter maps the enum to the element names esp, eng or ptg used in XPath lookups; the
		/// getter maps back and falls back to Español for any other stored code.
		/// </summary>
		public Language CurrentLanguage
		{
			set
			{
				switch (value)
				{
					case Language.Español:
						this.currentLanguage="esp";
						break;
					case Language.Ingles:
						this.currentLanguage="eng";
						break;
					case Language.Portugues:
						this.currentLanguage="ptg";
						break;
				}
			}
			get
			{
				Language lang = Language.Español;
				switch (this.currentLanguage)
				{
					case "esp":
						lang=Language.Español;
						break;
					case "eng":
						lang=Language.Ingles;
						break;
					case "ptg":
						lang=Language.Portugues;
						break;

				}
				return lang;
			}
		}
		public void TranslateForm(Form pForm)
		{
			pForm.Text=this.GetTextFor(pForm.Text);
			foreach (Control c in pForm.Controls)
			{
				this.TraducirControl(c);
			}
		}

		public void TraducirControl(Control pControl)
		{
			// The control's own text is translated before its type-specific parts and children.
			pControl.Text=this.GetTextFor(pControl.Text);
			string controlType=pControl.GetType().ToString();
			// Matches the exact runtime type name, so a subclass of ListView or XPanderList skips
			// these cases.
			switch (controlType)
			{
				case "XPanderControl.XPanderList":
					XPanderList xpand=(XPanderList)pControl;
					foreach (Control c in xpand.Controls)
					{
						((XPander)c).CaptionText=this.GetTextFor(((XPander)c).CaptionText);
					}
					break;
				case "System.Windows.Forms.ListView":
					ListView lv=(ListView)pControl;
					for(int i=0;i<lv.Columns.Count;i++)
					{
						lv.Columns[i].Text=this.GetTextFor(lv.Columns[i].Text);
					}
					break;
			}
			
			// Controls of this type keep their child controls untranslated.
			if (pControl.GetType().ToString()!="CommonUI.MGButton")
			{
				foreach (Control c in pControl.Controls)
				{
					this.TraducirControl(c);
				}
			}
		}

		public string GetTextFor(string tokenToTranslate)
		{
			string result="";
			if (tokenToTranslate==null) tokenToTranslate="";
			if (this.IsAToken(tokenToTranslate))
			{
				// Strips the _intl_ prefix and trailing underscore: "_intl_Save_" has length 11,
				// so Substring(6, 4) gives "Save".
				tokenToTranslate=tokenToTranslate.Substring(6,tokenToTranslate.Length-7);
				XmlNode translNode=this.dictionary.SelectSingleNode("/root/tokens/token[@id="+ToXPathLiteral(tokenToTranslate)+"]/"+this.currentLanguage);
				
				if (translNode!=null)
				{
					// Placeholder entries hold a single space, so they count as untranslated here;
					// a literal backslash-n in a translation becomes a line break.
					if (translNode.InnerText.Trim().Length==0) 
						result = "_" + tokenToTranslate + "_";
					else
						result=translNode.InnerText.Replace("\\n",System.Environment.NewLine);
				}
				else
				{
					//add the token to the dictionary
					this.AddTokenToDictionary(tokenToTranslate);
					result = "_" + tokenToTranslate + "_";
				}
			}
			else
				result=tokenToTranslate;
			return result;
		}

		private static string ToXPathLiteral(string value)
		{
			// Picks a quote that the id does not contain; with both kinds, a'b"c becomes
			// concat('a',"'",'b"c').
			if (value.IndexOf('\'')<0)
				return "'" + value + "'";
			if (value.IndexOf('"')<0)
				return "\"" + value + "\"";
			return "concat('" + value.Replace("'","',\"'\",'") + "')";
		}

		private void AddTokenToDictionary(string pTokenToTranslate)
		{
			//getting translate tokens node
			XmlNode tokennode=this.dictionary.SelectSingleNode("*/tokens");
			//new nodes
			XmlElement newToken= this.dictionary.CreateElement("token");
			XmlElement espNode = this.dictionary.CreateElement("esp");
			// A space rather than nothing, which GetTextFor trims to empty and shows as _id_.
			espNode.InnerText=" ";
			XmlElement engNode = this.dictionary.CreateElement("eng");
			engNode.InnerText=" ";
			XmlElement ptgNode = this.dictionary.CreateElement("ptg");
			ptgNode.InnerText=" ";
			//new attribute
			XmlAttribute idAttribute=this.dictionary.CreateAttribute("id");
			//adding the attribute
			newToken.Attributes.Append(idAttribute);

			//setting translation token text
			newToken.Attributes.Item(0).Value=pTokenToTranslate;
			//adding elements to the newtoken node
			newToken.AppendChild(espNode);
			newToken.AppendChild(engNode);
			newToken.AppendChild(ptgNode);

			//adding the token to the document
			tokennode.AppendChild(newToken);

			//saving changes to the document
			this.dictionary.Save(Path.Combine(baseFolder,"dorriNorLang.xml"));
			
		}

		private bool IsAToken(string tokenToTranslate)
		{
			bool isAtoken=false;
			// Both checks must hold, so "_intl_Save" without the closing underscore is returned as
			// is.
			if (tokenToTranslate.StartsWith("_intl_")==true && tokenToTranslate.EndsWith("_")==true)
				isAtoken=true;

			return isAtoken;
		}
		public string GetAvailableLanguages()
		{
			// Each child of /root/languages adds an underscore and its text, so children A and B
			// give "_A_B".
			string langs = "";
			XmlNode langsNode=this.dictionary.SelectSingleNode("/root/languages");
			foreach (XmlNode lang in langsNode.ChildNodes)
			{
				langs+="_" + lang.InnerText;
			}

			return langs;
		}
	}
}
