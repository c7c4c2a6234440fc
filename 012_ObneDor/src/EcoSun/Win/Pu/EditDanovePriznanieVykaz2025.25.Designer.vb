Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2025
  Inherits _frmEditDetail

  Friend WithEvents BTs09tabIr03nazov As bTextEdit
  Friend WithEvents BTs09tabIr02nazov As bTextEdit
  Friend WithEvents BTs09tabIr01nazov As bTextEdit
  Friend WithEvents BTs09tabIr18druh As bTextEdit
  Friend WithEvents BTs09tabIr17druh As bTextEdit
  Friend WithEvents BTs09tabIr16druh As bTextEdit
  Friend WithEvents BTs09tabIr15druh As bTextEdit
  Friend WithEvents BTs09tabIr14druh As bTextEdit
  Friend WithEvents BTs09tabIr13druh As bTextEdit
  Friend WithEvents BTs09tabIr12druh As bTextEdit
  Friend WithEvents BTs09tabIr11druh As bTextEdit
  Friend WithEvents BCs09tabIr18vplyv As bCalcEdit
  Friend WithEvents BCs09tabIr17vplyv As bCalcEdit
  Friend WithEvents BCs09tabIr16vplyv As bCalcEdit
  Friend WithEvents BCs09tabIr15vplyv As bCalcEdit
  Friend WithEvents BCs09tabIr14vplyv As bCalcEdit
  Friend WithEvents BCs09tabIr13vplyv As bCalcEdit
  Friend WithEvents BCs09tabIr12vplyv As bCalcEdit
  Friend WithEvents BCs09tabIr11vplyv As bCalcEdit
  Friend WithEvents BTs09tabIr18Stat As bTextEdit
  Friend WithEvents BTs09tabIr17Stat As bTextEdit
  Friend WithEvents BTs09tabIr16Stat As bTextEdit
  Friend WithEvents BTs09tabIr15Stat As bTextEdit
  Friend WithEvents BTs09tabIr14Stat As bTextEdit
  Friend WithEvents BTs09tabIr13Stat As bTextEdit
  Friend WithEvents BTs09tabIr12Stat As bTextEdit
  Friend WithEvents BTs09tabIr11Stat As bTextEdit
  Friend WithEvents BTs09tabIr18nazov As bTextEdit
  Friend WithEvents BTs09tabIr17nazov As bTextEdit
  Friend WithEvents BTs09tabIr16nazov As bTextEdit
  Friend WithEvents BTs09tabIr15nazov As bTextEdit
  Friend WithEvents BTs09tabIr14nazov As bTextEdit
  Friend WithEvents BTs09tabIr13nazov As bTextEdit
  Friend WithEvents BTs09tabIr12nazov As bTextEdit
  Friend WithEvents BTs09tabIr11nazov As bTextEdit
  Friend WithEvents BCs18r8 As bCalcEdit
  Friend WithEvents BCs18r7 As bCalcEdit
  Friend WithEvents BCs18r6 As bCalcEdit
  Friend WithEvents BCs18r5s3 As bCalcEdit
  Friend WithEvents BCs18r4s3 As bCalcEdit
  Friend WithEvents BCs18r3s3 As bCalcEdit
  Friend WithEvents BCs18r2s3 As bCalcEdit
  Friend WithEvents BCs18r1s3 As bCalcEdit
  Friend WithEvents BCs18r5s2 As bCalcEdit
  Friend WithEvents BCs18r4s2 As bCalcEdit
  Friend WithEvents BCs18r3s2 As bCalcEdit
  Friend WithEvents BCs18r2s2 As bCalcEdit
  Friend WithEvents BCs18r1s2 As bCalcEdit
  Friend WithEvents BDs18r5Do As bDateEdit
  Friend WithEvents BDs18r5Od As bDateEdit
  Friend WithEvents BDs18r4Do As bDateEdit
  Friend WithEvents BDs18r4Od As bDateEdit
  Friend WithEvents BDs18r3Do As bDateEdit
  Friend WithEvents BDs18r3Od As bDateEdit
  Friend WithEvents BDs18r2Do As bDateEdit
  Friend WithEvents BDs18r2Od As bDateEdit
  Friend WithEvents BDs18r1Do As bDateEdit
  Friend WithEvents BDs18r1Od As bDateEdit
  Friend WithEvents BCr3s2 As bCalcEdit
  Friend WithEvents BCr3s1 As bCalcEdit
  Friend WithEvents BCr2s2 As bCalcEdit
  Friend WithEvents BCr2s1 As bCalcEdit
  Friend WithEvents BCr1s2 As bCalcEdit
  Friend WithEvents BCr1s1 As bCalcEdit
  Friend WithEvents BCr14s2 As bCalcEdit
  Friend WithEvents BCr13s2 As bCalcEdit
  Friend WithEvents BCr12s2 As bCalcEdit
  Friend WithEvents BCr14s1 As bCalcEdit
  Friend WithEvents BCr13s1 As bCalcEdit
  Friend WithEvents BCr12s1 As bCalcEdit
  Friend WithEvents BCr11s2 As bCalcEdit
  Friend WithEvents BCr11s1 As bCalcEdit
  Friend WithEvents BCr10s2 As bCalcEdit
End Class
End Namespace
