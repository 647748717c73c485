// Stand-in for the native speech engine's structures and enums that GarleDex (SREngine) reads and
// writes (the engine itself cannot be had here). Its functions are in Module1.cs. Unmanaged structs;
// WORD_INFO and DFA_INFO, opaque to GarleDex, hold their loaded contents through a GCHandle.
using System;

/// <summary>Language model of a recognition process.</summary>
public enum LmType
{
    LM_PROB = 1,
    LM_DFA_GRAMMAR = 2
}

/// <summary>Result of loading a dictionary and an automaton (read_dict_and_dfa, mapped to 1 or 0).</summary>
public enum ReadFileRetVal
{
    READFILE_SUCCESS = 1
}

/// <summary>The configuration: the language model of the first recognition process.</summary>
public struct __Jconf__
{
    public int lmtype;
}

/// <summary>The language model part of a process's configuration.</summary>
public struct JCONF_LM
{
    public int type;
}

/// <summary>One grammar of a process: dictionary, automaton (none for LM_PROB) and name.</summary>
public unsafe struct MULTIGRAM
{
    public sbyte* name;
    public WORD_INFO* winfo;
    public DFA_INFO* dfa;
    /// <summary>0 while added and not yet applied, 1 in use, -1 deleted at the next update.</summary>
    public int hook;
    public MULTIGRAM* next;
}

/// <summary>The grammars of a process.</summary>
public unsafe struct PROCESS_LM
{
    public MULTIGRAM* grammars;
}

/// <summary>The last recognized sentence: the words' output strings joined by a space.</summary>
public unsafe struct RECOG_RESULT
{
    public char* sentence;
    public float confidence;
}

public unsafe struct __recogprocess__
{
    public JCONF_LM* lmconf;
    public PROCESS_LM* lm_root;
    /// <summary>1 when the process takes part in recognition.</summary>
    public int active;
    public RECOG_RESULT result;
    public __recogprocess__* next;
}

public unsafe struct __Recog__
{
    /// <summary>The configuration the engine was made from, freed with it.</summary>
    public __Jconf__* jconf;
    public __recogprocess__* process_list;
    /// <summary>1 while the input stream is open.</summary>
    public int process_active;
    public int terminate;
    public int gram_update;
}

/// <summary>A dictionary (category, output string, phones a line).</summary>
public struct WORD_INFO
{
    public IntPtr words;
}

/// <summary>A finite automaton over category numbers.</summary>
public struct DFA_INFO
{
    public IntPtr arcs;
}
