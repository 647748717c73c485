/*
 * Converts an XML grammar of RULE elements, which hold phrases, lists and rule references, into a
 * grammar file, a vocabulary file and a dictionary file. A first pass over the root's children
 * writes one start line per rule to the grammar and category lines to the vocabulary. It also
 * writes numbered words to a scratch file.dic and gathers each rule's body as a space-joined
 * string. A second pass writes each body in reverse order. The scratch file is then read back to
 * fill two segment files, G2P.detStress runs on file.dic, and the scratch files in the working
 * directory are deleted.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Xml;

namespace XML2grammarConverter
{
    public class SAPIXML2grammar {
        public static void Convert(string prefix)
        {
            // For example, the prefix "cmd" gives cmd.xml, cmd.grammar, cmd.voca and cmd.dict.
            Convert(prefix + ".xml", prefix + ".grammar", prefix + ".voca", prefix + ".dict");
        }
        public static void Convert(string xmlFileName, string grammarFileName, string vocaFileName, string dicFileName)
        {          
            // These scratch paths are relative to the current working directory, overwrite any
            // existing file and are removed at the end of the method.
            TextWriter tw_c = new StreamWriter("./.convert.dic");
            TextWriter tw_s = new StreamWriter("./.stress.dic");

            TextWriter tw_g = new StreamWriter(grammarFileName);
            TextWriter tw_v = new StreamWriter(vocaFileName);

            // Each line has the form "index entry word" and is read back after this writer is
            // closed.
            TextWriter tw_t = new StreamWriter("./file.dic");
         
            //write ini_part of voca-file
            tw_v.WriteLine("#NS_B");
            // These two categories are written first, so they head the vocabulary file before any
            // word or list category.
            tw_v.WriteLine("#NS_E");


            XmlDocument doc = new XmlDocument();
            doc.Load(xmlFileName);

            XmlElement root = doc.DocumentElement;
            
            //get child_elements of grammar
            XmlNodeList nodelist_child = root.ChildNodes;

            // Both arrays are indexed by child position, so slots for non-RULE children stay null;
            // later loops recheck the element name before using a slot.
            string[] rule_Name = new string[nodelist_child.Count];
            string[] rule_Content = new string[nodelist_child.Count];
            List<string> phraseContent = new List<string>();

            // r_count and l_count number unnamed rules and lists; p_count supplies the first field
            // of file.dic and starts at 2.
            int r_count = 1;
            int l_count = 1;
            int p_count = 2;

            //walking through child_elements of grammar
            for (int i = 0; i < nodelist_child.Count; i++)
            {
                if (nodelist_child[i].Name.ToUpper() == "RULE")
                {
                    rule_Name[i] = "";
                    rule_Content[i] = "";

                    // Only the first attribute is examined: rule name="go" becomes go_R, while
                    // unnamed rules become R1_R, R2_R and so on in document order.
                    if (nodelist_child[i].Attributes.Count > 0 && nodelist_child[i].Attributes.Item(0).Name.ToUpper() == "NAME")  //rule with attribute
 
                        rule_Name[i] = nodelist_child[i].Attributes.Item(0).Value + "_R"; 

                    else   //rule without attribute

                        rule_Name[i] = "R" + r_count++.ToString() + "_R";
                
                    // Start lines are written during the first pass and bodies in the second, so
                    // every "S :" line comes before all rule bodies.
                    tw_g.WriteLine("S : NS_E " + rule_Name[i].ToUpper() + " NS_B");

                    XmlNodeList rule_child = nodelist_child[i].ChildNodes;

                    for (int j = 0; j < rule_child.Count; j++)
                    {
                        if (rule_child[j].Name.ToUpper() == "P" || rule_child[j].Name.ToUpper() == "PHRASE")  
                        {  //child_element is PHRASE
                            // The body always begins with a space, which produces an empty first
                            // element when it is split in the second pass.
                            rule_Content[i] = rule_Content[i] + " " + rule_child[j].InnerText;
                            string[] phrase_line = rule_child[j].InnerText.Split(' ');
                            foreach (string phrase_part in phrase_line)
                            {
                                // Words are deduplicated across the whole document, so each word
                                // gets one vocabulary category and one file.dic line with entry 0;
                                // p_count advances only for new words.
                                if (!phraseContent.Contains(phrase_part))
                                {
                                    phraseContent.Add(phrase_part);
                                    tw_v.WriteLine("#" + phrase_part.ToUpper());
                                    tw_t.WriteLine(p_count.ToString()+ " 0 " + phrase_part.ToLower());
                                    p_count++;                              
                                }
                            }                                                    
                        }
                        if (rule_child[j].Name.ToUpper() == "L" | rule_child[j].Name.ToUpper() == "LIST")
                        {  //child_element is List
                            // A list with propname="city" adds city_L to the body and #CITY_L to
                            // the vocabulary.
                            if (rule_child[j].Attributes.Count > 0 && rule_child[j].Attributes.Item(0).Name.ToUpper() == "PROPNAME")  
                            { //list with attribute
                                    rule_Content[i] = rule_Content[i] + " " + rule_child[j].Attributes.Item(0).Value + "_L";
                                    tw_v.WriteLine("#" + rule_child[j].Attributes.Item(0).Value.ToUpper() + "_L");
                            }
                            else
                            { //list without attribute
                                string list_Name = "L" + l_count++ + "_L";
                                rule_Content[i] = rule_Content[i] + " " + list_Name;
                                tw_v.WriteLine("#" + list_Name);
                            }
                            
                            // All words of one list share a single p_count, which advances once
                            // after the list, and each phrase gets its own entry number. For
                            // example, phrases "new york" and "paris" at p_count 5 give "5 1 new",
                            // "5 1 york" and "5 2 paris".
                            int list_child_count = 1;
                            foreach (XmlNode list_child in rule_child[j].ChildNodes)
                            {
                                if (list_child.Name.ToUpper() == "P" || list_child.Name.ToUpper() == "PHRASE")  //child_element is PHRASE
                                {
                                    string[] listPhrase_line = list_child.InnerText.Split(' ');
                                    foreach (string listPhrase_part in listPhrase_line)
                                        tw_t.WriteLine(p_count.ToString()+" "+list_child_count.ToString() + " " + listPhrase_part.ToLower());
                                    list_child_count++;
                                }
                             }
                            p_count++;
                        }
                        // A reference matches either an earlier rule, whose rule_Name is already
                        // set, or a later RULE with the same NAME attribute. Only the reference's
                        // first attribute is read.
                        if (rule_child[j].Name.ToUpper() == "RULEREF")
                        {
                            //ruleRef to rule with attribute, also one named further down
                            for (int k = 0; k < nodelist_child.Count; k++)
                            {   if(rule_child[j].Attributes.Item(0).Value + "_R" == rule_Name[k]
                                   || k > i && nodelist_child[k].Name.ToUpper() == "RULE" && nodelist_child[k].Attributes.Count > 0 && nodelist_child[k].Attributes.Item(0).Name.ToUpper() == "NAME"
                                      && rule_child[j].Attributes.Item(0).Value == nodelist_child[k].Attributes.Item(0).Value)
                                   rule_Content[i] = rule_Content[i] + " " + rule_child[j].Attributes.Item(0).Value + "_R";
                                  
                            }
                        }
                    }
                }
            }

            for (int i = 0; i < nodelist_child.Count; i++) //rules
            {
                if (nodelist_child[i].Name.ToUpper() == "RULE")
                {
                    // For example, " hello L1_L" splits to "", "hello" and "L1_L", reverses to "
                    // L1_L hello ", and is written as "R1_R : L1_L HELLO ".
                    string[] contents = rule_Content[i].Split(' ');

                    string content_reversed = "";

                    for (int j = contents.Length-1; j >= 0; j--)
                    {
                        content_reversed = content_reversed + " " + contents[j];
                    }
                    tw_g.WriteLine(rule_Name[i].ToUpper() + " :" + content_reversed.ToUpper());
                }
            }

            tw_g.Close();
            tw_v.Close();
            tw_t.Close();

            string line;

            // The file is reopened only after tw_t is closed above, so every line written has been
            // flushed.
            FileInfo fi = new FileInfo("./file.dic");

            StreamReader reader = fi.OpenText();

            line = reader.ReadLine();

            string[] info;

            string word = null;

            // An empty file.dic leaves word null, so the loop below never runs.
            if (line != null)
            {
                info = line.Split(' ');

                word = info[2];
            }

            bool doStress = false;

            while (word != null)
            {
                string output = "";
                string outputA = "";

                // Segments are split at '-'. For example, "a-b" writes "#a##b#" to the stress file
                // and "#a#######b######" to the convert file.
                string[] seg = word.Split('-');

                foreach (string s in seg)
                {
                        
                output = output + "#" + s + "#";
                outputA = outputA + "#" + s + "######";
                  

                }
                tw_s.WriteLine(output);
                tw_c.WriteLine(outputA);


                line = reader.ReadLine();

                if (line != null)
                {
                    info = line.Split(' ');

                    // The third field is the word, and every line written to file.dic above has at
                    // least three fields.
                    word = info[2];
                }
                else word = null;
            }



            tw_s.Close();
            tw_c.Close();


            reader.Close();

            G2P convert = new G2P();

            // doStress is never changed from false; file.dic must still exist here, so the
            // deletions come after this call.
            convert.detStress(doStress, "file.dic", dicFileName);
            // If a deletion throws IOException, the message is printed and the method returns,
            // which leaves any later scratch files in place.
            if (File.Exists("./.convert.dic"))
            {
                try
                {
                    File.Delete("./.convert.dic");
                }
                catch (IOException e)
                {
                    Console.WriteLine(e.Message);
                    return;
                }
            }
            if (File.Exists("./.stress.dic"))
            {
                try
                {
                    File.Delete("./.stress.dic");
                }
                catch (IOException e)
                {
                    Console.WriteLine(e.Message);
                    return;
                }
            }

            // This is the last deletion, so a failure here only prints the message.
            if (File.Exists("./file.dic"))
            {
                try
                {
                    File.Delete("./file.dic");
                }
                catch (IOException e)
                {
                    Console.WriteLine(e.Message);
                }
            }
        }
    }
}
