@echo off
rem Hibernates the machine.
shutdown /h
