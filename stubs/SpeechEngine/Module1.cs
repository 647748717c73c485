// Stand-in for the native speech engine behind GarleDex's Module1 (the engine cannot be had here).
// It compiles grammars into automata over category numbers, loads dictionaries and automata, keeps
// each process's grammars, and recognizes utterances that arrive as lines of standard input in place
// of sound: a line is recognized when its words, looked up in the dictionary, form a sentence that a
// grammar's automaton accepts. Called members only; the structs are in Structs.cs.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;
using System.Xml;

public static unsafe class Module1
{
    class Word
    {
        public string output;
        public string[] tokens;
        /// <summary>Phones "sil": heard in the pauses around a sentence, typed as nothing.</summary>
        public bool silent;
    }

    class Dfa
    {
        public Dictionary<int, List<int[]>> arcs = new Dictionary<int, List<int[]>>();
        public HashSet<int> accept = new HashSet<int>();
    }

    static readonly char[] Blank = { ' ', '\t' };

    public static void* malloc(uint size)
    {
        return (void*)Marshal.AllocHGlobal((int)size);
    }

    static T* alloc<T>() where T : unmanaged
    {
        T* p = (T*)Marshal.AllocHGlobal(sizeof(T));
        *p = default(T);
        return p;
    }

    /// <summary>Util.string2Char writes one byte a character; this reads them back.</summary>
    static string str(sbyte* s)
    {
        StringBuilder sb = new StringBuilder();
        for (; *s != 0; s++)
            sb.Append((char)(byte)*s);
        return sb.ToString();
    }

    public static __Jconf__* j_jconf_new()
    {
        __Jconf__* jconf = alloc<__Jconf__>();
        jconf->lmtype = (int)LmType.LM_DFA_GRAMMAR;
        return jconf;
    }

    /// <summary>
    /// Reads a configuration file, &lt;engine&gt;&lt;lm type="grammar"/&gt;&lt;/engine&gt; (or type
    /// "prob"); null when it can't be read or names another model.
    /// </summary>
    public static __Jconf__* j_config_load_file_new(sbyte* file)
    {
        XmlNode type;
        try
        {
            XmlDocument doc = new XmlDocument();
            doc.Load(str(file));
            type = doc.SelectSingleNode("/engine/lm/@type");
        }
        catch (Exception e) when (e is IOException || e is XmlException)
        {
            return null;
        }
        if (type == null || type.Value != "grammar" && type.Value != "prob")
            return null;
        __Jconf__* jconf = j_jconf_new();
        jconf->lmtype = (int)(type.Value == "grammar" ? LmType.LM_DFA_GRAMMAR : LmType.LM_PROB);
        return jconf;
    }

    public static __Recog__* j_recog_new()
    {
        return alloc<__Recog__>();
    }

    /// <summary>An engine with one recognition process of the configuration's language model.</summary>
    public static __Recog__* j_create_instance_from_jconf(__Jconf__* jconf)
    {
        __Recog__* recog = j_recog_new();
        __recogprocess__* proc = alloc<__recogprocess__>();
        proc->lmconf = alloc<JCONF_LM>();
        proc->lmconf->type = jconf->lmtype;
        proc->lm_root = alloc<PROCESS_LM>();
        recog->process_list = proc;
        recog->jconf = jconf;
        return recog;
    }

    public static void j_recog_free(__Recog__* recog)
    {
        __recogprocess__* proc = recog->process_list;
        if (proc != null)
        {
            multigram_delete_all(proc->lm_root);
            update_grammars(proc->lm_root);
            Marshal.FreeHGlobal((IntPtr)proc->lm_root);
            Marshal.FreeHGlobal((IntPtr)proc->lmconf);
            Marshal.FreeHGlobal((IntPtr)proc->result.sentence);
            Marshal.FreeHGlobal((IntPtr)proc);
        }
        Marshal.FreeHGlobal((IntPtr)recog->jconf);
        Marshal.FreeHGlobal((IntPtr)recog);
    }

    /// <summary>
    /// Compiles a grammar ("LHS : symbols" a line, "S" the start) over the categories a voca file
    /// declares ("#NAME" lines, numbered from 0) into an automaton: the category sequences the start
    /// symbol stands for, sharing their beginnings, from state 0 to an accepting state. Writes it to
    /// dfaFile ("from category to 0 0" an arc, "state -1 -1 1 0" an accepting state) and the
    /// categories to headerFile. 0 when a file can't be read or written, a line has no ':', or a
    /// symbol is neither a rule nor a category or refers to itself.
    /// </summary>
    public static int gen_dfa(sbyte* grammarFile, sbyte* vocaFile, sbyte* dfaFile, sbyte* headerFile)
    {
        try
        {
            List<string> names = new List<string>();
            Dictionary<string, List<int>> categories = new Dictionary<string, List<int>>();
            foreach (string line in File.ReadAllLines(str(vocaFile)))
                if (line.StartsWith("#"))
                {
                    string name = line.Substring(1).Trim();
                    if (!categories.ContainsKey(name))
                        categories[name] = new List<int>();
                    categories[name].Add(names.Count);
                    names.Add(name);
                }

            Dictionary<string, List<string[]>> rules = new Dictionary<string, List<string[]>>();
            foreach (string line in File.ReadAllLines(str(grammarFile)))
            {
                if (line.Trim().Length == 0)
                    continue;
                int colon = line.IndexOf(':');
                if (colon < 0)
                    return 0;
                string lhs = line.Substring(0, colon).Trim();
                if (!rules.ContainsKey(lhs))
                    rules[lhs] = new List<string[]>();
                rules[lhs].Add(line.Substring(colon + 1).Split(Blank, StringSplitOptions.RemoveEmptyEntries));
            }

            List<int[]> sentences = expand("S", rules, categories, new List<string>());
            if (sentences == null)
                return 0;

            Dictionary<(int, int), int> next = new Dictionary<(int, int), int>();
            SortedSet<int> accept = new SortedSet<int>();
            using (StreamWriter dfa = new StreamWriter(str(dfaFile)))
            {
                foreach (int[] sentence in sentences)
                {
                    int state = 0;
                    foreach (int category in sentence)
                    {
                        int to;
                        if (!next.TryGetValue((state, category), out to))
                        {
                            to = next.Count + 1;
                            next[(state, category)] = to;
                            dfa.WriteLine(state + " " + category + " " + to + " 0 0");
                        }
                        state = to;
                    }
                    accept.Add(state);
                }
                foreach (int state in accept)
                    dfa.WriteLine(state + " -1 -1 1 0");
            }
            using (StreamWriter header = new StreamWriter(str(headerFile)))
                for (int i = 0; i < names.Count; i++)
                    header.WriteLine("#define " + names[i] + " " + i);
            return 1;
        }
        catch (IOException)
        {
            return 0;
        }
    }

    /// <summary>The category sequences a symbol stands for; null for an unknown or recursive one.</summary>
    static List<int[]> expand(string symbol, Dictionary<string, List<string[]>> rules,
                              Dictionary<string, List<int>> categories, List<string> open)
    {
        if (!rules.ContainsKey(symbol))
            return categories.ContainsKey(symbol) ? categories[symbol].Select(c => new[] { c }).ToList() : null;
        if (open.Contains(symbol))
            return null;
        open.Add(symbol);
        List<int[]> result = new List<int[]>();
        foreach (string[] rhs in rules[symbol])
        {
            List<int[]> sequences = new List<int[]> { new int[0] };
            foreach (string s in rhs)
            {
                List<int[]> part = expand(s, rules, categories, open);
                if (part == null)
                    return null;
                sequences = sequences.SelectMany(a => part.Select(b => a.Concat(b).ToArray())).ToList();
            }
            result.AddRange(sequences);
        }
        open.Remove(symbol);
        return result;
    }

    public static WORD_INFO* word_info_new()
    {
        return alloc<WORD_INFO>();
    }

    public static DFA_INFO* dfa_info_new()
    {
        return alloc<DFA_INFO>();
    }

    /// <summary>
    /// Loads a dictionary ("category [output] phones" a line) into winfo and, unless dinfo is null,
    /// an automaton written by gen_dfa into dinfo. False when a file is missing or malformed.
    /// </summary>
    public static bool read_dict_and_dfa(WORD_INFO* winfo, DFA_INFO* dinfo, sbyte* dictFile, sbyte* dfaFile, __recogprocess__* proc)
    {
        Dictionary<int, List<Word>> words = new Dictionary<int, List<Word>>();
        Dfa dfa = new Dfa();
        try
        {
            foreach (string line in File.ReadAllLines(str(dictFile)))
            {
                if (line.Trim().Length == 0)
                    continue;
                int open = line.IndexOf('['), close = line.IndexOf(']');
                int category;
                if (open < 0 || close < open || !int.TryParse(line.Substring(0, open), out category))
                    return false;
                Word w = new Word();
                w.output = line.Substring(open + 1, close - open - 1);
                w.tokens = w.output.Split(Blank, StringSplitOptions.RemoveEmptyEntries);
                w.silent = line.Substring(close + 1).Trim() == "sil";
                if (!words.ContainsKey(category))
                    words[category] = new List<Word>();
                words[category].Add(w);
            }
            if (dinfo != null)
                foreach (string line in File.ReadAllLines(str(dfaFile)))
                {
                    string[] f = line.Split(Blank, StringSplitOptions.RemoveEmptyEntries);
                    if (f.Length == 0)
                        continue;
                    int[] v = new int[4];
                    if (f.Length < 4 || !Enumerable.Range(0, 4).All(i => int.TryParse(f[i], out v[i])))
                        return false;
                    if (v[1] < 0)
                    {
                        if (v[3] == 1)
                            dfa.accept.Add(v[0]);
                        continue;
                    }
                    if (!dfa.arcs.ContainsKey(v[0]))
                        dfa.arcs[v[0]] = new List<int[]>();
                    dfa.arcs[v[0]].Add(new[] { v[1], v[2] });
                }
        }
        catch (IOException)
        {
            return false;
        }
        winfo->words = GCHandle.ToIntPtr(GCHandle.Alloc(words));
        if (dinfo != null)
            dinfo->arcs = GCHandle.ToIntPtr(GCHandle.Alloc(dfa));
        return true;
    }

    public static void word_info_free(WORD_INFO* winfo)
    {
        if (winfo->words != IntPtr.Zero)
            GCHandle.FromIntPtr(winfo->words).Free();
        Marshal.FreeHGlobal((IntPtr)winfo);
    }

    public static void dfa_info_free(DFA_INFO* dinfo)
    {
        if (dinfo == null)
            return;
        if (dinfo->arcs != IntPtr.Zero)
            GCHandle.FromIntPtr(dinfo->arcs).Free();
        Marshal.FreeHGlobal((IntPtr)dinfo);
    }

    /// <summary>Marks every grammar of the process for deletion at the next update.</summary>
    public static void multigram_delete_all(PROCESS_LM* lm)
    {
        for (MULTIGRAM* m = lm->grammars; m != null; m = m->next)
            m->hook = -1;
    }

    /// <summary>Adds a grammar, which then owns the dictionary, automaton and name; in use after the next update.</summary>
    public static void multigram_add(DFA_INFO* dfa, WORD_INFO* winfo, sbyte* name, PROCESS_LM* lm)
    {
        MULTIGRAM* m = alloc<MULTIGRAM>();
        m->dfa = dfa;
        m->winfo = winfo;
        m->name = name;
        MULTIGRAM** p = &lm->grammars;
        while (*p != null)
            p = &(*p)->next;
        *p = m;
    }

    /// <summary>The grammar changes take effect before the next utterance.</summary>
    public static void schedule_grammar_update(__Recog__* recog)
    {
        recog->gram_update = 1;
    }

    static void update_grammars(PROCESS_LM* lm)
    {
        MULTIGRAM** p = &lm->grammars;
        while (*p != null)
        {
            MULTIGRAM* m = *p;
            if (m->hook == -1)
            {
                *p = m->next;
                word_info_free(m->winfo);
                dfa_info_free(m->dfa);
                Marshal.FreeHGlobal((IntPtr)m->name);
                Marshal.FreeHGlobal((IntPtr)m);
            }
            else
            {
                m->hook = 1;
                p = &m->next;
            }
        }
    }

    /// <summary>Opens the input stream, standard input, for recognition.</summary>
    public static int j_open_stream(__Recog__* recog)
    {
        recog->terminate = 0;
        recog->process_active = 1;
        return 0;
    }

    /// <summary>Ends the utterance under way: the stream closes before it is recognized.</summary>
    public static void j_request_terminate(__Recog__* recog)
    {
        recog->terminate = 1;
    }

    /// <summary>
    /// Waits for the next utterance, a line of standard input, and recognizes it with the grammars of
    /// the active process: 1 with the sentence in process_list->result, 0 when it fits none, -1 when
    /// the input has ended or termination was requested (the stream is then closed).
    /// </summary>
    public static int j_recognize_utterance(__Recog__* recog)
    {
        __recogprocess__* proc = recog->process_list;
        if (recog->gram_update == 1)
        {
            update_grammars(proc->lm_root);
            recog->gram_update = 0;
        }
        string line = recog->terminate == 0 ? Console.In.ReadLine() : null;
        if (line == null || recog->terminate == 1)
        {
            recog->process_active = 0;
            return -1;
        }
        string[] typed = line.Split(Blank, StringSplitOptions.RemoveEmptyEntries);
        if (typed.Length == 0 || proc->active != 1)
            return 0;
        for (MULTIGRAM* m = proc->lm_root->grammars; m != null; m = m->next)
        {
            if (m->hook != 1)
                continue;
            string sentence = search((Dictionary<int, List<Word>>)GCHandle.FromIntPtr(m->winfo->words).Target,
                                     m->dfa == null ? null : (Dfa)GCHandle.FromIntPtr(m->dfa->arcs).Target, typed);
            if (sentence != null)
            {
                Marshal.FreeHGlobal((IntPtr)proc->result.sentence);
                proc->result.sentence = (char*)Marshal.StringToHGlobalUni(sentence);
                // The typed words are heard exactly.
                proc->result.confidence = 1.0f;
                return 1;
            }
        }
        return 0;
    }

    /// <summary>
    /// The automaton reads a sentence from its end: the search starts after the last typed word in
    /// state 0 and must reach the first in an accepting state (with no automaton, LM_PROB, any words
    /// follow each other). Gives the output strings of the sentence's words, silent ones left out.
    /// </summary>
    static string search(Dictionary<int, List<Word>> words, Dfa dfa, string[] typed)
    {
        (int, int) start = (typed.Length, 0);
        Dictionary<(int, int), ((int, int), Word)> from = new Dictionary<(int, int), ((int, int), Word)>();
        Queue<(int, int)> queue = new Queue<(int, int)>();
        from[start] = (start, null);
        queue.Enqueue(start);
        while (queue.Count > 0)
        {
            (int pos, int state) = queue.Dequeue();
            if (pos == 0 && (dfa == null || dfa.accept.Contains(state)))
            {
                List<string> said = new List<string>();
                for ((int, int) k = (pos, state); k != start; k = from[k].Item1)
                    if (!from[k].Item2.silent)
                        said.Add(from[k].Item2.output);
                return string.Join(" ", said);
            }
            IEnumerable<int[]> arcs = dfa == null ? words.Keys.Select(c => new[] { c, 0 })
                : dfa.arcs.ContainsKey(state) ? dfa.arcs[state] : new List<int[]>();
            foreach (int[] arc in arcs)
            {
                if (!words.ContainsKey(arc[0]))
                    continue;
                foreach (Word w in words[arc[0]])
                {
                    int n = w.silent ? 0 : w.tokens.Length;
                    if (n > pos || Enumerable.Range(0, n).Any(i =>
                            !string.Equals(typed[pos - n + i], w.tokens[i], StringComparison.InvariantCultureIgnoreCase)))
                        continue;
                    (int, int) key = (pos - n, arc[1]);
                    if (from.ContainsKey(key))
                        continue;
                    from[key] = ((pos, state), w);
                    queue.Enqueue(key);
                }
            }
        }
        return null;
    }
}
