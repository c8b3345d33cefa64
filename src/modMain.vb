' Declares the empty modMain module, with strict and explicit typing on.
Option Strict On
Option Explicit On 
Module modMain

End Module
